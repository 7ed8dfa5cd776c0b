Partial Public Class C1DevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the button that starts a new timed triangle question for the level picked in
    ''' NiveauFait. It draws random sides and a height, stores the expected answer in Tampon1Ok and
    ''' builds the statement in OperationFait. It then locks the controls until Timer1_Tick reaches
    ''' zero, which reveals the solution and records the attempt. An index outside 0 to 2 matches no
    ''' branch, so nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        Dim OperationTriangleNiv2, SolutionAleaNiv2, CoteAlea1Niv1, CoteAlea2Niv1, CoteAlea3Niv1, HauteurAleaNiv2, CoteAlea1Niv2 As Integer
        Dim CoteAlea2Niv2, CoteAlea3Niv2, HauteurAleaNiv3, CoteAlea1Niv3, CoteAlea2Niv3, CoteAlea3Niv3 As Integer
        Dim EnonceTriangleNiv2, EnonceTriangleNiv3, OperationTriangleNiv1, OperationAlea, TriangleAlea, EnonceAlea, MaisonAlea, NomAlea, ConversionAlea, SolutionAleaNiv3, PersonneAlea, FinAlea As Integer

        ' Level 0 asks for the perimeter from three given sides.
        If Me.NiveauFait.SelectedIndex = 0 Then
            ' Timer1_Tick counts Chrono down from the value set just below, so the timer must run
            ' only while a question is open. Timer1_Tick stops it once Chrono reaches zero.
            Me.Timer1.Start()

            'chronometrage
            Me.Chrono.Text = Me.ListView4.Items(0).SubItems(2).Text
            ' The countdown start comes from column 2 of the first row of ListView4 and must be
            ' numeric text, because Timer1_Tick does arithmetic on Chrono.Text. Randomize reseeds
            ' Rnd from the system timer, so each click draws a new triangle.
            Randomize()
            ' Rnd returns a value from 0 up to but excluding 1, so Int(n * Rnd()) gives a whole
            ' number from 0 to n-1. These three offsets are 0–14, 0–9 and 0–4.
            CoteAlea1Niv1 = Int(15 * (Rnd() + 0))
            CoteAlea2Niv1 = Int(10 * (Rnd() + 0))
            CoteAlea3Niv1 = Int(5 * (Rnd() + 0))

            ' The base value falls in 20–69. Example: base 30 with offsets 7, 3 and 2 gives sides
            ' 27, 28 and 17 and a perimeter of 72.
            SolutionAleaNiv2 = Int(50 * (Rnd() + 0)) + 20
            ' The ranges come out as cote1 10–73, cote2 15–73 and cote3 5–58, so every side is at
            ' least 5.
            cote1 = SolutionAleaNiv2 - 10 + CoteAlea1Niv1 'on créé la 1ere cote du triangle
            cote2 = SolutionAleaNiv2 - 5 + CoteAlea2Niv1 'on créé la 2ecote
            cote3 = SolutionAleaNiv2 - 15 + CoteAlea3Niv1 'on créé la 3e cote
            ' The height falls in 5–504 and is independent of the sides.
            hauteur = Int(500 * (Rnd() + 0)) + 5 'on créé la hauteur 
            peri = cote1 + cote2 + cote3 'on a maintenant le périmètre du triangle
            ' The area uses cote1 as the base. Because "/" is floating division, an odd product
            ' keeps a half: sides 27 with height 11 give 297 / 2 = 148.5.
            surface = Math.Round(cote1 * hauteur / 2, 2)
            cote3 = peri - (cote1 + cote2) 'on recalcule la cote 3 sans doute superflu

            ' Tampon1Ok is hidden below but holds the expected answer with its unit. Timer1_Tick
            ' copies it into ReponseOk. For the example triangle this is "72m".
            Me.Tampon1Ok.Text = peri & "m"

            'génération aléatoire des éléments de l'opération
            EnonceTriangleNiv2 = Me.ListView5.Items.Count - 1
            EnonceTriangleNiv3 = Me.ListView6.Items.Count - 1
            OperationTriangleNiv1 = Me.ListView7.Items.Count - 1
            OperationTriangleNiv2 = Me.ListView8.Items.Count - 1
            TriangleAlea = Me.ListView9.Items.Count - 1
            ' Unlike the counts around it, these two are not reduced by one. Int(Count * Rnd())
            ' can therefore land on any row from 0 to Count-1. If ListView10 or ListView15 is
            ' empty, the lookups below raise an out-of-range error.
            EnonceAlea = Me.ListView10.Items.Count
            MaisonAlea = Me.ListView11.Items.Count - 1
            NomAlea = Me.ListView12.Items.Count - 1
            ConversionAlea = Me.ListView13.Items.Count - 1
            SolutionAleaNiv3 = Me.ListView14.Items.Count - 1
            PersonneAlea = Me.ListView15.Items.Count

            FinAlea = Me.ListView16.Items.Count - 1

            EnonceTriangleNiv2 = Int(EnonceTriangleNiv2 * (Rnd() + 0))
            EnonceTriangleNiv3 = Int(EnonceTriangleNiv3 * (Rnd() + 0))
            OperationTriangleNiv1 = Int(OperationTriangleNiv1 * (Rnd() + 0))
            OperationTriangleNiv2 = Int(OperationTriangleNiv2 * (Rnd() + 0))
            TriangleAlea = Int(TriangleAlea * (Rnd() + 0))
            EnonceAlea = Int(EnonceAlea * (Rnd() + 0))
            MaisonAlea = Int(MaisonAlea * (Rnd() + 0))
            NomAlea = Int(NomAlea * (Rnd() + 0))
            ConversionAlea = Int(ConversionAlea * (Rnd() + 0))
            SolutionAleaNiv3 = Int(SolutionAleaNiv3 * (Rnd() + 0))
            PersonneAlea = Int(PersonneAlea * (Rnd() + 0))
            FinAlea = Int(FinAlea * (Rnd() + 0))


            ' The chosen ListView10 row holds the wording for every level. Across the three levels
            ' and Timer1_Tick, sub-items up to index 13 are read, so each row needs at least
            ' fourteen columns.
            QuestionTriangle = Me.ListView10.Items(EnonceAlea)
            Nom = Me.ListView15.Items(PersonneAlea)
            ' The statement is the person's name, an opening phrase, the three sides in metres and
            ' a closing phrase from sub-item 3.
            Me.OperationFait.Text = Me.Nom.SubItems(0).Text & QuestionTriangle.SubItems(0).Text & cote1 & "m; " & cote2 & "m; " & cote3 & "m" & QuestionTriangle.SubItems(3).Text

            'Regenère les infos à afficher
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.masquer.Visible = False

            'on inhibe les boutons OK pour ne pas avoir d'action intempestive
            Me.BtnOperation.Enabled = False
            Me.BtnReponse.Enabled = False
            ' The answer boxes are re-enabled here because Timer1_Tick disables Reponse when time
            ' runs out.
            Me.Reponse.Enabled = True
            Me.Reponse2.Enabled = True
            ' The level list stays locked while the countdown runs, so the level used in
            ' Timer1_Tick matches the one the question was built for.
            Me.NiveauFait.Enabled = False
            ' The second answer box is hidden in every level, but its text is still written to
            ' each record.
            Me.Reponse2.Visible = False
            Me.Chrono.Visible = True
            Me.Tampon1Ok.Visible = False
            Me.Tampon2Ok.Visible = False
            Me.TamponSolution.Visible = False
            Me.TamponGrand.Visible = False
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
            Me.Reponse2.Text = ""

        End If

        ' Level 1 asks for the area from a base (cote1) and a height.
        If Me.NiveauFait.SelectedIndex = 1 Then
            Me.Timer1.Start()


            'chronometrage
            Me.Chrono.Text = Me.ListView4.Items(0).SubItems(2).Text
            Randomize()
            CoteAlea1Niv2 = Int(15 * (Rnd() + 0))
            CoteAlea2Niv2 = Int(10 * (Rnd() + 0))
            CoteAlea3Niv2 = Int(5 * (Rnd() + 0))
            ' This value plays the same role as SolutionAleaNiv2 in level 0 and gives the same
            ' 20–69 base for the sides; the actual height is drawn separately below.
            HauteurAleaNiv2 = Int(50 * (Rnd() + 0)) + 20
            cote1 = HauteurAleaNiv2 - 10 + CoteAlea1Niv2 'on créé la 1ere cote du triangle
            cote2 = HauteurAleaNiv2 - 5 + CoteAlea2Niv2 'on créé la 2ecote
            cote3 = HauteurAleaNiv2 - 15 + CoteAlea3Niv2 'on créé la 3e cote
            hauteur = Int(500 * (Rnd() + 0)) + 5 'on créé la hauteur 
            peri = cote1 + cote2 + cote3 'on a maintenant le périmètre du triangle
            surface = Math.Round(cote1 * hauteur / 2, 2)
            cote3 = peri - (cote1 + cote2) 'on recalcule la cote 3 sans doute superflu

            ' The expected answer is the rounded area with a square-metre unit. With base 27 and
            ' height 11 this is "148.5m²".
            Me.Tampon1Ok.Text = surface & "m²"

            'génération aléatoire des éléments de l'opération
            EnonceTriangleNiv2 = Me.ListView5.Items.Count - 1
            EnonceTriangleNiv3 = Me.ListView6.Items.Count - 1
            OperationTriangleNiv1 = Me.ListView7.Items.Count - 1
            OperationAlea = Me.ListView8.Items.Count - 1
            TriangleAlea = Me.ListView9.Items.Count - 1
            EnonceAlea = Me.ListView10.Items.Count
            MaisonAlea = Me.ListView11.Items.Count - 1
            NomAlea = Me.ListView12.Items.Count - 1
            ConversionAlea = Me.ListView13.Items.Count - 1
            SolutionAleaNiv3 = Me.ListView14.Items.Count - 1
            PersonneAlea = Me.ListView15.Items.Count
            FinAlea = Me.ListView16.Items.Count - 1



            EnonceTriangleNiv2 = Int(EnonceTriangleNiv2 * (Rnd() + 0))
            EnonceTriangleNiv3 = Int(EnonceTriangleNiv3 * (Rnd() + 0))
            OperationTriangleNiv1 = Int(OperationTriangleNiv1 * (Rnd() + 0))
            OperationAlea = Int(OperationAlea * (Rnd() + 0))
            TriangleAlea = Int(TriangleAlea * (Rnd() + 0))
            EnonceAlea = Int(EnonceAlea * (Rnd() + 0))
            MaisonAlea = Int(MaisonAlea * (Rnd() + 0))
            NomAlea = Int(NomAlea * (Rnd() + 0))
            ConversionAlea = Int(ConversionAlea * (Rnd() + 0))
            SolutionAleaNiv3 = Int(SolutionAleaNiv3 * (Rnd() + 0))
            PersonneAlea = Int(PersonneAlea * (Rnd() + 0))
            FinAlea = Int(FinAlea * (Rnd() + 0))


            QuestionTriangle = Me.ListView10.Items(EnonceAlea)
            Nom = Me.ListView15.Items(PersonneAlea)
            ' Only the height and cote1 appear in the statement, wrapped by sub-items 1, 2 and 6.
            ' The other two sides are drawn but never shown for this level.
            Me.OperationFait.Text = Nom.SubItems(0).Text & QuestionTriangle.SubItems(1).Text & hauteur & "m" & QuestionTriangle.SubItems(2).Text & cote1 & "m" & QuestionTriangle.SubItems(6).Text

            'Regenère les infos à afficher
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.Reponse.Enabled = True
            Me.Reponse2.Enabled = True
            Me.masquer.Visible = False

            'on inhibe les boutons OK pour ne pas avoir d'action intempestive
            Me.BtnOperation.Enabled = False
            Me.BtnReponse.Enabled = False
            Me.NiveauFait.Enabled = False
            Me.Chrono.Visible = True
            Me.Reponse2.Visible = False
            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
            Me.Reponse2.Text = ""
            ' Reponse2Ok is cleared in levels 1 and 2 but not in level 0, so in level 0 the value
            ' from an earlier question stays in place until it is overwritten.
            Me.Reponse2Ok.Text = ""

        End If

        ' Level 2 gives two sides and the perimeter and asks for the third side.
        If Me.NiveauFait.SelectedIndex = 2 Then
            Me.Timer1.Start()

            Me.Chrono.Text = Me.ListView4.Items(0).SubItems(2).Text
            Randomize()
            CoteAlea1Niv3 = Int(15 * (Rnd() + 0))
            CoteAlea2Niv3 = Int(10 * (Rnd() + 0))
            CoteAlea3Niv3 = Int(5 * (Rnd() + 0))
            HauteurAleaNiv3 = Int(50 * (Rnd() + 0)) + 20

            'on crée cette variable aléatoire mais en la rendant cohérente
            cote1 = HauteurAleaNiv3 - 10 + CoteAlea1Niv3 'on créé la 1ere cote du triangle
            cote2 = HauteurAleaNiv3 - 5 + CoteAlea2Niv3 'on créé la 2ecote
            cote3 = HauteurAleaNiv3 - 15 + CoteAlea3Niv3 'on créé la 3e cote
            hauteur = Int(500 * (Rnd() + 0)) + 5 'on créé la hauteur 
            peri = cote1 + cote2 + cote3 'on a maintenant le périmètre du triangle
            surface = Math.Round(cote1 * hauteur / 2, 2)
            cote3 = peri - (cote1 + cote2) 'on recalcule la cote 3 sans doute superflu

            ' The expected answer is the missing side. With a perimeter of 72 and sides 27 and 28,
            ' Timer1_Tick will show 72 - (27 + 28) = 17.
            Me.Tampon1Ok.Text = cote3 & "m"

            'génération aléatoire des éléments de l'opération
            EnonceTriangleNiv2 = Me.ListView5.Items.Count - 1
            EnonceTriangleNiv3 = Me.ListView6.Items.Count - 1
            OperationTriangleNiv1 = Me.ListView7.Items.Count - 1
            OperationAlea = Me.ListView8.Items.Count - 1
            TriangleAlea = Me.ListView9.Items.Count - 1
            EnonceAlea = Me.ListView10.Items.Count
            MaisonAlea = Me.ListView11.Items.Count - 1
            NomAlea = Me.ListView12.Items.Count - 1
            ConversionAlea = Me.ListView13.Items.Count - 1
            SolutionAleaNiv3 = Me.ListView14.Items.Count - 1
            PersonneAlea = Me.ListView15.Items.Count
            FinAlea = Me.ListView16.Items.Count - 1

            EnonceTriangleNiv2 = Int(EnonceTriangleNiv2 * (Rnd() + 0))
            EnonceTriangleNiv3 = Int(EnonceTriangleNiv3 * (Rnd() + 0))
            OperationTriangleNiv1 = Int(OperationTriangleNiv1 * (Rnd() + 0))
            OperationAlea = Int(OperationAlea * (Rnd() + 0))
            TriangleAlea = Int(TriangleAlea * (Rnd() + 0))
            EnonceAlea = Int(EnonceAlea * (Rnd() + 0))
            MaisonAlea = Int(MaisonAlea * (Rnd() + 0))
            NomAlea = Int(NomAlea * (Rnd() + 0))
            ConversionAlea = Int(ConversionAlea * (Rnd() + 0))
            SolutionAleaNiv3 = Int(SolutionAleaNiv3 * (Rnd() + 0))
            PersonneAlea = Int(PersonneAlea * (Rnd() + 0))
            FinAlea = Int(FinAlea * (Rnd() + 0))


            QuestionTriangle = Me.ListView10.Items(EnonceAlea)
            Nom = Me.ListView15.Items(PersonneAlea)
            ' The statement uses sub-items 9, 13 and 10 around the two known sides and the
            ' perimeter.
            Me.OperationFait.Text = Nom.SubItems(0).Text & QuestionTriangle.SubItems(9).Text & cote1 & "m; " & cote2 & "m" & QuestionTriangle.SubItems(13).Text & peri & "m" & QuestionTriangle.SubItems(10).Text

            'Regenère les infos à afficher
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.Reponse.Enabled = True
            Me.Reponse2.Enabled = True
            Me.Reponse2.Visible = False
            Me.masquer.Visible = False

            'on inhibe les boutons OK pour ne pas avoir d'action intempestive
            Me.BtnOperation.Enabled = False
            Me.BtnReponse.Enabled = False
            Me.NiveauFait.Enabled = False
            Me.Chrono.Visible = True

            Me.ReponseOk.Text = ""
            Me.Reponse.Text = ""
            Me.Reponse2.Text = ""
            Me.Reponse2Ok.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Runs on each tick of Timer1 while a question is open and lowers Chrono by one through
    ''' numeric conversion of its text. When the count reaches zero, it shows the learner's answer
    ''' beside the solution for the current level. It then appends a row to ListView1 with both
    ''' answers encrypted and rewrites the whole list to textfile1. Finally it clears the fields for
    ''' the next question.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Dim wd As System.IO.StreamWriter

        'décrémentation du compteur
        Me.Chrono.Text -= 1

        'temps écoulé
        If Me.Chrono.Text = 0 Then

            'gestion de l'affichage de la solution
            If Me.NiveauFait.SelectedIndex = 0 Then

                ' The hidden expected answer becomes visible here. The next two lines build the
                ' learner's line and the solution line from the same formula, ending with Reponse
                ' and ReponseOk respectively.
                Me.ReponseOk.Text = Me.Tampon1Ok.Text

                'détermination de la solution
                'en premier lieu on affiche l'énoncé de la question puis on le complète avec la réponse valide
                Me.EnonceFait.Text = Me.QuestionTriangle.SubItems(4).Text & cote1 & "m" & " + " & cote2 & "m" & " + " & cote3 & "m" & " = " & Me.Reponse.Text
                'en second lieu, on affiche la solution
                Me.ReponseEnonce.Text = Me.QuestionTriangle.SubItems(5).Text & cote1 & "m" & " + " & cote2 & "m" & " + " & cote3 & "m" & " = " & Me.ReponseOk.Text

            End If


            'gestion de l'affichage de la solution
            If Me.NiveauFait.SelectedIndex = 1 Then

                ' In the area formula, cote1 is the base and the divisor 2 is concatenated as
                ' text, giving for example "(27m x 11m)/2 = 148.5m²".
                Me.ReponseOk.Text = Me.Tampon1Ok.Text

                'détermination de la solution
                'en premier lieu on affiche l'énoncé de la question puis on le complète avec la réponse valide
                Me.EnonceFait.Text = Me.QuestionTriangle.SubItems(7).Text & "(" & cote1 & "m x " & hauteur & "m" & ")" & "/" & 2 & " = " & Me.Reponse.Text
                'en second lieu, on affiche la solution
                Me.ReponseEnonce.Text = Me.QuestionTriangle.SubItems(8).Text & "(" & cote1 & "m x " & hauteur & "m" & ")" & "/" & 2 & " = " & Me.ReponseOk.Text

            End If

            'gestion de l'affichage de la solution
            If Me.NiveauFait.SelectedIndex = 2 Then

                ' Both lines reuse sub-item 12 as the prefix and show perimeter minus the two
                ' known sides. Only the final answer differs between them.
                Me.ReponseOk.Text = Me.Tampon1Ok.Text

                'détermination de la solution
                'en premier lieu on affiche l'énoncé de la question puis on le complète avec la réponse valide
                Me.EnonceFait.Text = Me.QuestionTriangle.SubItems(12).Text & peri & "m" & " - (" & cote1 & "m" & " + " & cote2 & "m" & ") = " & Me.Reponse.Text
                'en second lieu, on affiche la solution
                Me.ReponseEnonce.Text = Me.QuestionTriangle.SubItems(12).Text & peri & "m" & " - (" & cote1 & "m" & " + " & cote2 & "m" & ") = " & Me.ReponseOk.Text

            End If

            'on arrete le chrono
            Me.Timer1.Stop()

            'on affiche les infos nécessaires
            Me.ImageRater.Visible = True
            ' Only the missed-answer picture and the time-up notice are shown, so reaching this
            ' point always records the attempt as timed out.
            Me.TempsFini.Visible = True
            Me.ImageTrouver.Visible = False
            Me.TexteTrouver.Visible = False
            ' Reponse is disabled so nothing can be typed after time runs out. NiveauFait is freed
            ' so another level can be chosen.
            Me.Reponse.Enabled = False
            Me.NiveauFait.Enabled = True

            ' The remark and points come from the second row of ListView4.
            Me.Observation.Text = Me.ListView4.Items(1).SubItems(0).Text
            Me.Point.Text = Me.ListView4.Items(1).SubItems(1).Text
            ' The time spent is the starting value minus what Chrono shows. Since Chrono is 0
            ' here, this equals the full countdown, for example 60 - 0 = 60.
            Me.Temps.Text = Me.ListView4.Items(0).SubItems(2).Text - Me.Chrono.Text

            ' Both branches build the new row in the same way; ListView1 keeps every attempt of
            ' the session.
            If Me.ListView1.Items.Count = 0 Then
                Dim calcul As System.Windows.Forms.ListViewItem
                ' The date becomes the row's main text, and each SubItems.Add fills the next
                ' column. The column order set here must match the indexes 1 to 14 that the writer
                ' below reads back.
                calcul = Me.ListView1.Items.Add(Me.DateDuJour.Text)
                calcul.SubItems.Add(Me.NomUtilisateur.Text)
                calcul.SubItems.Add(Me.MatiereFait.Text)
                calcul.SubItems.Add(Me.LessonFait.Text)
                calcul.SubItems.Add(Me.NiveauFait.Text)
                calcul.SubItems.Add(Me.OperationFait.Text)
                'cryptage des réponses
                Dim cry1, cry2 As System.Security.Cryptography.DESCryptoServiceProvider
                Dim icry1, icry2 As System.Security.Cryptography.ICryptoTransform
                Dim cle1, cle2, res1, res2 As Byte()
                Dim eok1, eok2 As Byte()

                ' The learner's answer is encrypted with DES and stored as Base64. The same byte
                ' string serves as both key and IV, and it must encode to exactly eight bytes, the
                ' DES key and block size.
                eok1 = System.Text.Encoding.UTF8.GetBytes(Me.Reponse.Text)
                cle1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                cry1 = New Security.Cryptography.DESCryptoServiceProvider()
                cry1.Key = cle1
                cry1.IV = cle1
                icry1 = cry1.CreateEncryptor
                ' TransformFinalBlock pads the input to whole 8-byte blocks. A 3-byte answer such
                ' as "148" becomes 8 bytes, or 12 Base64 characters; an 8-byte answer grows to 16
                ' bytes, or 24 characters.
                res1 = icry1.TransformFinalBlock(eok1, 0, eok1.Length)
                ' reponseCoder and reponseOkCoder are fields of the class, so the last encrypted
                ' values stay available after this handler returns.
                reponseCoder = Convert.ToBase64String(res1)
                calcul.SubItems.Add(reponseCoder)

                ' The expected answer is encrypted the same way, so both answer columns can be
                ' decoded with one key and IV.
                eok2 = System.Text.Encoding.UTF8.GetBytes(Me.ReponseOk.Text)
                cle2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                cry2 = New Security.Cryptography.DESCryptoServiceProvider()
                cry2.Key = cle2
                cry2.IV = cle2
                icry2 = cry2.CreateEncryptor
                res2 = icry2.TransformFinalBlock(eok2, 0, eok2.Length)
                reponseOkCoder = Convert.ToBase64String(res2)
                calcul.SubItems.Add(reponseOkCoder)

                ' The remaining columns are kept as plain text: the two solution lines, remark,
                ' time, points and the two second-answer boxes. The row then has fifteen columns,
                ' indexes 0 to 14.
                calcul.SubItems.Add(Me.EnonceFait.Text)
                calcul.SubItems.Add(Me.ReponseEnonce.Text)
                calcul.SubItems.Add(Me.Observation.Text)
                calcul.SubItems.Add(Me.Temps.Text)
                calcul.SubItems.Add(Me.Point.Text)
                calcul.SubItems.Add(Me.Reponse2.Text)
                calcul.SubItems.Add(Me.Reponse2Ok.Text)
                ' Only the local reference is cleared; the row stays in ListView1.
                calcul = Nothing
            Else
                Dim calcul As System.Windows.Forms.ListViewItem
                ' Same row layout as the branch above; see the comments there for the column order
                ' and encryption.
                calcul = Me.ListView1.Items.Add(Me.DateDuJour.Text)
                calcul.SubItems.Add(Me.NomUtilisateur.Text)
                calcul.SubItems.Add(Me.MatiereFait.Text)
                calcul.SubItems.Add(Me.LessonFait.Text)
                calcul.SubItems.Add(Me.NiveauFait.Text)
                calcul.SubItems.Add(Me.OperationFait.Text)
                'cryptage des réponses
                Dim cry1, cry2 As System.Security.Cryptography.DESCryptoServiceProvider
                Dim icry1, icry2 As System.Security.Cryptography.ICryptoTransform
                Dim cle1, cle2, res1, res2 As Byte()
                Dim eok1, eok2 As Byte()

                eok1 = System.Text.Encoding.UTF8.GetBytes(Me.Reponse.Text)
                cle1 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                cry1 = New Security.Cryptography.DESCryptoServiceProvider()
                cry1.Key = cle1
                cry1.IV = cle1
                icry1 = cry1.CreateEncryptor
                res1 = icry1.TransformFinalBlock(eok1, 0, eok1.Length)
                reponseCoder = Convert.ToBase64String(res1)
                calcul.SubItems.Add(reponseCoder)

                eok2 = System.Text.Encoding.UTF8.GetBytes(Me.ReponseOk.Text)
                cle2 = System.Text.Encoding.UTF8.GetBytes("abcde123")
                cry2 = New Security.Cryptography.DESCryptoServiceProvider()
                cry2.Key = cle2
                cry2.IV = cle2
                icry2 = cry2.CreateEncryptor
                res2 = icry2.TransformFinalBlock(eok2, 0, eok2.Length)
                reponseOkCoder = Convert.ToBase64String(res2)
                calcul.SubItems.Add(reponseOkCoder)

                calcul.SubItems.Add(Me.EnonceFait.Text)
                calcul.SubItems.Add(Me.ReponseEnonce.Text)
                calcul.SubItems.Add(Me.Observation.Text)
                calcul.SubItems.Add(Me.Temps.Text)
                calcul.SubItems.Add(Me.Point.Text)
                calcul.SubItems.Add(Me.Reponse2.Text)
                calcul.SubItems.Add(Me.Reponse2Ok.Text)
                calcul = Nothing
            End If

            'on réinitialise les champs d'affichage puis on prépare la saisie suivante de l'exercice
            Me.DateDuJour.Text = Date.Now
            Me.NomUtilisateur.Text = Identification.Login.Text
            Me.OperationFait.Text = ""
            ' Clearing Reponse raises Reponse_TextChanged, which enables BtnReponse. The button is
            ' disabled again at the end of this block, so that step must stay after this one.
            Me.Reponse.Text = ""
            Me.ReponseOk.Text = ""
            Me.EnonceFait.Text = ""
            Me.ReponseEnonce.Text = ""
            Me.Observation.Text = ""
            Me.Point.Text = ""
            Me.Reponse2.Text = ""

            Me.Nombre1.Text = ""
            Me.Nombre2.Text = ""

            ' The StreamWriter opens textfile1 for overwriting, not appending. Every run rewrites
            ' all rows of ListView1, so the file mirrors the list exactly.
            wd = New System.IO.StreamWriter(Me.textfile1)
            For Each calcul As System.Windows.Forms.ListViewItem In Me.ListView1.Items
                ' Each row becomes one line of fifteen fields separated by "|", in the same column
                ' order used when the row was added.
                wd.WriteLine(calcul.Text & "|" & calcul.SubItems(1).Text & "|" & calcul.SubItems(2).Text & "|" & calcul.SubItems(3).Text & "|" & calcul.SubItems(4).Text & "|" & calcul.SubItems(5).Text & "|" & calcul.SubItems(6).Text & "|" & calcul.SubItems(7).Text & "|" & calcul.SubItems(8).Text & "|" & calcul.SubItems(9).Text & "|" & calcul.SubItems(10).Text & "|" & calcul.SubItems(11).Text & "|" & calcul.SubItems(12).Text & "|" & calcul.SubItems(13).Text & "|" & calcul.SubItems(14).Text)
            Next
            ' Closing flushes the buffered lines to disk; until then the file may be incomplete.
            wd.Close()

            ' Only the new-question button is left active, so the next step must be a new draw
            ' through BtnOperation_Click.
            Me.BtnReponse.Enabled = False
            Me.BtnOperation.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Any change to the answer text, including clearing it from code, enables the answer button.
    ''' </summary>
    Private Sub Reponse_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reponse.TextChanged
        Me.BtnReponse.Enabled = True
    End Sub


End Class
