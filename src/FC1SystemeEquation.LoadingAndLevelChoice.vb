' Runs a timed exercise on systems of two linear equations in two unknowns. On load the form fills
' ListView1 from a pipe-separated text file through Fill_TreeView, sets the starting visibility of
' its answer and feedback controls, and fills TypeTriangle with a placeholder and three solving
' methods. Each change of that selection resets the controls, restarts Timer1 with Chrono at 180
' and, for a method entry, draws random integer coefficients, writes both equations and stores the
' expected x and y in Tampon1Ok and Tampon2Ok by Cramer's rule. The coefficients, determinants, x,
' y and i are not declared here, so they keep the last drawn system after the handler returns.
Partial Public Class FC1SystemeEquation
    Inherits System.Windows.Forms.Form

    Private Sub FC1SystemeEquation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' The file lies under the folder held in chemin, and the Boolean result is ignored, so a
        ' missing or unreadable file only means its rows are not added to ListView1.
        Call Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt", "|")
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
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
        ' Index 0 is the placeholder and indices 1 to 3 select the branches in
        ' TypeTriangle_SelectedIndexChanged, so the order of these entries must match those tests.
        TypeTriangle.Items.AddRange(New Object() {"Choice", "Resolution by determinant", "Resolution by subtitution", "Resolution by linear combination"})
        ' Setting SelectedIndex raises SelectedIndexChanged when the index changes, so the handler
        ' can run here with index 0. It then starts Timer1 and sets Chrono to 180 before the
        ' learner picks anything, so the timer is stopped again.
        TypeTriangle.SelectedIndex = 0
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Reads each line of the file at sPath into ListView1 as one row, with the first field as the
    ''' row text and the other fields as subitems. It returns True once the file has been read and
    ''' False when any exception is raised, which the Catch discards.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Set a return flag, so we know how things worked out.
        ' An implicit false return.
        Dim oDirs As New ArrayList()
        Dim bReturn As Boolean = False
        Try
            ' Pass in the file path
            ' read it into a list, then use the objects
            Dim oLine As String = ""
            Dim oDataFile As System.IO.StreamReader
            ' An empty path falls back to textfile1, and the separator passed in is then
            ' overwritten, so every call splits on the pipe.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' Now, separet out the pieces..
            sSeperator = "|"
            ' Must know how it is seperated!
            oDataFile = New System.IO.StreamReader(sPath)
            ' Control to determin if file exists or not.
            If System.IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which skips the last pass and ends the
                ' loop, while an empty line still adds a row with one empty field.
                Do
                    oLine = oDataFile.ReadLine()
                    If Not oLine Is Nothing Then
                        Dim oFields As String() = oLine.Split(sSeperator)
                        Dim lvi As New ListViewItem(oFields)
                        ListView1.Items.Add(lvi)
                    End If
                Loop Until oLine Is Nothing
                oDataFile.Close()
            End If
            ' Some flag to send back to know things worked managed.
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function


    ''' <summary>
    ''' Resets the exercise whenever the chosen method changes and, for indices 1 to 3, builds a new
    ''' system with its expected answer; index 0 only resets the controls and starts the timer.
    ''' </summary>
    Private Sub TypeTriangle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeTriangle.SelectedIndexChanged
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
        ' Unlike the Load handler, Masquer3 is hidden here.
        Masquer3.Visible = False
        ' Timer1 and Chrono are restarted on each change, so picking another method gives a fresh
        ' 180.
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
        If TypeTriangle.SelectedIndex = 1 Then
            Randomize()
            Dim AléaInt1 As Integer
            ' Rnd returns a value in [0, 1), so Int(1 * Rnd()) is always 0 and the block below
            ' runs every time this index is chosen.
            AléaInt1 = Int(1 * (Rnd() + 0))
            Dim AléaInt2 As Integer
            AléaInt2 = Int(10 * (Rnd() + 0)) + 2
            Dim AléaInt3 As Integer
            AléaInt3 = Int(10 * (Rnd() + 0)) + 2
            ' AléaInt3 lies between 2 and 11 and is kept in i.
            i = AléaInt3

            If AléaInt1 = 0 And TypeTriangle.SelectedIndex = 1 Then


                ' Int(10 * Rnd()) + 1 gives integers from 1 to 10, so no coefficient is zero or
                ' negative, yet d can still be 0, for example with a=2, b=4, a1=1, b1=2.
                a = Int(10 * (Rnd() + 0)) + 1
                b = Int(10 * (Rnd() + 0)) + 1
                c = Int(10 * (Rnd() + 0)) + 1
                a1 = Int(10 * (Rnd() + 0)) + 1
                b1 = Int(10 * (Rnd() + 0)) + 1
                c1 = Int(10 * (Rnd() + 0)) + 1
                S1.Text = a & "x + " & b & "y = " & c
                S2.Text = a1 & "x + " & b1 & "y = " & c1

                ' Cramer's rule for ax + by = c. Example: a=2, b=1, c=5, a1=1, b1=3, c1=10 gives
                ' d=5, dx=5, dy=15, so x=1 and y=3, which satisfy both equations.
                d = a * b1 - a1 * b
                dx = c * b1 - c1 * b
                dy = a * c1 - a1 * c
                ' x and y are computed before d is tested, and they are shown only in the Else
                ' branch, so their value when d = 0 is never displayed.
                x = Math.Round(dx / d, 2)
                y = Math.Round(dy / d, 2)
                Enoncer.Text = "To solve the system by determinant"
                ' The order matters. Proportional equations have dx = dy = 0, so they never reach
                ' this first branch and fall through to the -oo/+oo case.
                If d = 0 And (dx <> 0 Or dy <> 0) Then
                    Tampon1Ok.Text = "no solution"
                    Tampon2Ok.Text = "no solution"
                ElseIf d = 0 Then
                    Tampon1Ok.Text = "-oo"
                    Tampon2Ok.Text = "+oo"
                Else
                    ' Assigning the rounded number to Text turns it into a string, so the expected
                    ' answer is held as text with at most two decimals.
                    Tampon1Ok.Text = x
                    Tampon2Ok.Text = y
                End If
                Ordre.Text = 0

            End If
        End If

        If TypeTriangle.SelectedIndex = 2 Then
            Randomize()
            Dim AléaInt1 As Integer
            AléaInt1 = Int(1 * (Rnd() + 0))
            Dim AléaInt2 As Integer
            AléaInt2 = Int(10 * (Rnd() + 0)) + 2
            Dim AléaInt3 As Integer
            AléaInt3 = Int(10 * (Rnd() + 0)) + 2
            i = AléaInt3

            If AléaInt1 = 0 And TypeTriangle.SelectedIndex = 2 Then


                a = Int(10 * (Rnd() + 0)) + 1
                b = Int(10 * (Rnd() + 0)) + 1
                c = Int(10 * (Rnd() + 0)) + 1
                a1 = Int(10 * (Rnd() + 0)) + 1
                b1 = Int(10 * (Rnd() + 0)) + 1
                c1 = Int(10 * (Rnd() + 0)) + 1
                ' Here the constant sits on the left, ax + by + c = 0, which equals ax + by = -c,
                ' so the same determinants are used and x and y are negated.
                S1.Text = a & "x + " & b & "y + " & c & " = 0"
                S2.Text = a1 & "x + " & b1 & "y + " & c1 & " = 0"
                Enoncer.Text = "To solve the system by subtitution"
                d = a * b1 - a1 * b
                dx = c * b1 - c1 * b
                dy = a * c1 - a1 * c
                ' Example: a=1, b=1, c=3, a1=1, b1=2, c1=5 gives d=1, dx=1, dy=2, so x=-1 and
                ' y=-2, and both -1-2+3 and -1-4+5 are 0.
                x = Math.Round(-dx / d, 2)
                y = Math.Round(-dy / d, 2)
                If d = 0 And (dx <> 0 Or dy <> 0) Then
                    Tampon1Ok.Text = "no solution"
                    Tampon2Ok.Text = "no solution"
                ElseIf d = 0 Then
                    Tampon1Ok.Text = "-oo"
                    Tampon2Ok.Text = "+oo"
                Else
                    Tampon1Ok.Text = x
                    Tampon2Ok.Text = y
                End If
                Ordre.Text = 0
            End If
        End If
        ' Same generation and solving as index 2; only the statement text in Enoncer differs.
        If TypeTriangle.SelectedIndex = 3 Then
            Randomize()
            Dim AléaInt1 As Integer
            AléaInt1 = Int(1 * (Rnd() + 0))
            Dim AléaInt2 As Integer
            AléaInt2 = Int(10 * (Rnd() + 0)) + 2
            Dim AléaInt3 As Integer
            AléaInt3 = Int(10 * (Rnd() + 0)) + 2
            i = AléaInt3

            If AléaInt1 = 0 And TypeTriangle.SelectedIndex = 3 Then


                a = Int(10 * (Rnd() + 0)) + 1
                b = Int(10 * (Rnd() + 0)) + 1
                c = Int(10 * (Rnd() + 0)) + 1
                a1 = Int(10 * (Rnd() + 0)) + 1
                b1 = Int(10 * (Rnd() + 0)) + 1
                c1 = Int(10 * (Rnd() + 0)) + 1
                S1.Text = a & "x + " & b & "y + " & c & " = 0"
                S2.Text = a1 & "x + " & b1 & "y + " & c1 & " = 0"
                Enoncer.Text = "to solve the system by linear combination"
                d = a * b1 - a1 * b
                dx = c * b1 - c1 * b
                dy = a * c1 - a1 * c
                x = Math.Round(-dx / d, 2)
                y = Math.Round(-dy / d, 2)
                If d = 0 And (dx <> 0 Or dy <> 0) Then
                    Tampon1Ok.Text = "no solution"
                    Tampon2Ok.Text = "no solution"
                ElseIf d = 0 Then
                    Tampon1Ok.Text = "-oo"
                    Tampon2Ok.Text = "+oo"
                Else
                    Tampon1Ok.Text = x
                    Tampon2Ok.Text = y
                End If
                Ordre.Text = 0


            End If
        End If
    End Sub

End Class
