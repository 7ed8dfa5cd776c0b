' Sets up an exercise form that asks the user to solve a random two-equation linear system by one
' of three methods chosen in the TypeTriangle list. On load it fills ListView1 from a
' pipe-separated text file, resets the answer controls and fills the method list. Each new
' selection draws fresh coefficients and puts the expected x and y into the hidden Tampon1Ok and
' Tampon2Ok labels. It also restarts Timer1 with Chrono at 180. The coefficients, determinants and
' results are kept in class-level fields, so they persist after the handler returns.
Partial Public Class C1SystemeEquation
    Inherits System.Windows.Forms.Form

    Private Sub C1SystemeEquation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title bar shows the assembly name instead of a fixed caption.
        Me.Text = My.Application.Info.AssemblyName
        'CHARGER LE TREE_VIEW '

        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt")
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        ' These are made visible here, but the SelectedIndexChanged handler raised below hides
        ' Masquer3 again, so after loading only masquer1 and Masquer2 stay shown.
        masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = True
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True
        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
        ' Index 0 is a placeholder, and indexes 1 to 3 are the three methods tested in the
        ' handler.
        TypeTriangle.Items.AddRange(New Object() {"Choix", "Résolution par Déterminant", "Résolution par Subtitution", "Résolution par Combinaison linéaire"})
        ' Setting SelectedIndex from -1 to 0 raises SelectedIndexChanged, which starts the
        ' countdown; "Choix" draws no system, so it is stopped again and Chrono shows 180.
        TypeTriangle.SelectedIndex = 0
        Timer1.Stop()

    End Sub
    ''' <summary>
    ''' Despite its name it fills ListView1 with one row per text line, and the columns are split on
    ''' "|". It returns True once the whole file has been read. Any exception is swallowed and gives
    ''' False.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrLines As New ArrayList
        Dim boolResult As Boolean = False
        Dim arrItems() As String
        Dim lstCurrentItem As ListViewItem
        Dim objReader As System.IO.StreamReader
        Dim strLine As String

        Try
            strLine = ""
            ' An empty path falls back to the textfile1 field.
            If Len(sPath) = 0 Then sPath = textfile1
            'La chaine de séparation peut être le symbole * # ou toute autre chaine de caractère'
            sSeperator = "|"
            ' The reader is opened before the existence test, so a missing file raises here, the
            ' Catch swallows it and the function returns False.
            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    strLine = objReader.ReadLine
                    ' ReadLine returns Nothing at end of stream, and this test keeps that final
                    ' Nothing from being split. An empty line still adds an item whose single
                    ' column is empty.
                    If Not strLine Is Nothing Then
                        ' For example, "Dupont|Jean|12" gives item text "Dupont" with subitems
                        ' "Jean" and "12".
                        arrItems = strLine.Split(CChar(sSeperator))
                        lstCurrentItem = New ListViewItem(arrItems)
                        ListView1.Items.Add(lstCurrentItem)
                    End If
                Loop Until strLine Is Nothing
                objReader.Close()
            End If
            boolResult = True
        Catch objException As Exception
        End Try
        Return boolResult
    End Function
    Private Sub TypeTriangle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeTriangle.SelectedIndexChanged

        ' Every selection resets the form: feedback hidden, inputs cleared and re-enabled, Chrono
        ' back to 180 with Timer1 restarted.
        Masque1.Visible = True
        Masque2.Visible = True
        Masque3.Visible = True

        Image1.Visible = False
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = False
        Timer1.Start()
        Chrono.Text = "180"
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True
        TempsFini.Visible = False
        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
        Demonstration.Visible = False

        'system detérminant'
        If TypeTriangle.SelectedIndex = 1 Then
            Randomize()
            ' Rnd returns values in [0, 1), so Int(1 * Rnd()) is always 0 and the inner branch
            ' always runs. The same holds for Randomc5 and Randomc7.
            Dim Randomc3 As Integer = CInt(Int(1 * (Rnd() + 0)))
            Dim DisRandc4 As Integer = CInt(Int(10 * (Rnd() + 0)) + 2)
            ' i receives an integer from 2 to 11.
            i = CInt(Int(10 * (Rnd() + 0)) + 2)
            'system détérminant'
            If Randomc3 = 0 And TypeTriangle.SelectedIndex = 1 Then
                ' Each coefficient is an integer from 1 to 10, so no coefficient is zero or
                ' negative.
                a = Int(10 * (Rnd() + 0)) + 1
                b = Int(10 * (Rnd() + 0)) + 1
                c = Int(10 * (Rnd() + 0)) + 1
                a1 = Int(10 * (Rnd() + 0)) + 1
                b1 = Int(10 * (Rnd() + 0)) + 1
                c1 = Int(10 * (Rnd() + 0)) + 1
                S1.Text = a & "x + " & b & "y = " & c
                S2.Text = a1 & "x + " & b1 & "y = " & c1
                ' Cramer's rule for ax + by = c. For example, 2x + 1y = 5 and 1x + 3y = 5 give d =
                ' 6 - 1 = 5, dx = 15 - 5 = 10 and dy = 10 - 5 = 5, so x = 2 and y = 1.
                d = a * b1 - a1 * b
                dx = c * b1 - c1 * b
                dy = a * c1 - a1 * c
                ' The results are rounded to two decimals. They reach the labels only when d is
                ' nonzero.
                x = Math.Round(dx / d, 2)
                y = Math.Round(dy / d, 2)
                Enoncer.Text = "Résoudre le système par déterminant"
                ' This test comes before the proportional-equations test. That order is safe
                ' because proportional equations have dx = dy = 0, so they never match here.
                If d = 0 And (dx <> 0 Or dy <> 0) Then
                    Tampon1Ok.Text = "pas de solution"
                    Tampon2Ok.Text = "pas de solution"
                ElseIf d = 0 Then 'la droites sont confondu '
                    ' d = dx = dy = 0 means both equations describe the same line, so infinitely
                    ' many solutions exist.
                    Tampon1Ok.Text = ("-oo")
                    Tampon2Ok.Text = ("+oo")
                Else : Tampon1Ok.Text = (x)
                    Tampon2Ok.Text = (y)

                End If
                ' Ordre is set back to 0 for each new system.
                Ordre.Text = (CInt(0))
            End If
        End If

        If TypeTriangle.SelectedIndex = 2 Then
            Randomize()
            Dim Randomc5 As Integer = CInt(Int(1 * (Rnd() + 0)))
            Dim DisRandc6 As Integer = CInt(Int(10 * (Rnd() + 0)) + 2)

            i = CInt(Int(10 * (Rnd() + 0)) + 2)
            If Randomc5 = 0 And TypeTriangle.SelectedIndex = 2 Then
                a = Int(10 * (Rnd() + 0)) + 1
                b = Int(10 * (Rnd() + 0)) + 1
                c = Int(10 * (Rnd() + 0)) + 1
                a1 = Int(10 * (Rnd() + 0)) + 1
                b1 = Int(10 * (Rnd() + 0)) + 1
                c1 = Int(10 * (Rnd() + 0)) + 1
                ' Written as ax + by + c = 0, the constant moves across as -c, so the Cramer
                ' numerators change sign, giving -dx / d and -dy / d.
                S1.Text = a & "x + " & b & "y + " & c & " = 0"
                S2.Text = a1 & "x + " & b1 & "y + " & c1 & " = 0"

                Enoncer.Text = "Résoudre le système par subtitution"
                ' For example, 1x + 2y + 3 = 0 and 2x + 1y + 3 = 0 give d = -3, dx = -3 and dy =
                ' -3, so x = -1 and y = -1.
                d = a * b1 - a1 * b
                dx = c * b1 - c1 * b
                dy = a * c1 - a1 * c
                x = Math.Round(-dx / d, 2)
                y = Math.Round(-dy / d, 2)
                ' The classification is the same as in the determinant branch: parallel lines have
                ' no solution, and coincident lines have infinitely many.
                If d = 0 And (dx <> 0 Or dy <> 0) Then
                    Tampon1Ok.Text = "pas de solution"
                    Tampon2Ok.Text = "pas de solution"
                ElseIf d = 0 Then 'la droites sont confondu '
                    Tampon1Ok.Text = ("-oo")
                    Tampon2Ok.Text = ("+oo")
                Else : Tampon1Ok.Text = (x)
                    Tampon2Ok.Text = (y)
                End If

                Ordre.Text = (CInt(0))
            End If
        End If
        'systeme linéaire
        If TypeTriangle.SelectedIndex = 3 Then
            Randomize()
            Dim Randomc7 As Integer = CInt(Int(1 * (Rnd() + 0)))
            Dim DisRandc8 As Integer = CInt(Int(10 * (Rnd() + 0)) + 2)
            i = CInt(Int(10 * (Rnd() + 0)) + 2)
            If Randomc7 = 0 And TypeTriangle.SelectedIndex = 3 Then
                a = Int(10 * (Rnd() + 0)) + 1
                b = Int(10 * (Rnd() + 0)) + 1
                c = Int(10 * (Rnd() + 0)) + 1
                a1 = Int(10 * (Rnd() + 0)) + 1
                b1 = Int(10 * (Rnd() + 0)) + 1
                c1 = Int(10 * (Rnd() + 0)) + 1
                S1.Text = a & "x + " & b & "y + " & c & " = 0"
                S2.Text = a1 & "x + " & b1 & "y + " & c1 & " = 0"

                ' This branch generates and solves the system exactly like the substitution
                ' branch; only the statement text differs.
                Enoncer.Text = "Résoudre le système par combinaison linéaire"
                d = a * b1 - a1 * b
                dx = c * b1 - c1 * b
                dy = a * c1 - a1 * c
                x = Math.Round(-dx / d, 2)
                y = Math.Round(-dy / d, 2)
                If d = 0 And (dx <> 0 Or dy <> 0) Then
                    Tampon1Ok.Text = "pas de solution"
                    Tampon2Ok.Text = "pas de solution"
                ElseIf d = 0 Then 'la droites sont confondu '
                    Tampon1Ok.Text = ("-oo")
                    Tampon2Ok.Text = ("+oo")
                Else : Tampon1Ok.Text = (x)
                    Tampon2Ok.Text = (y)
                End If
                ' As in the other branches, Ordre is set back to 0 with each new system.
                Ordre.Text = (CInt(0))
            End If
        End If

    End Sub


End Class
