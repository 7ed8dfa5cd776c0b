' Generates a random algebra expansion exercise whenever a level is picked in NiveauFait. It
' writes the factored expression to OperationFait and the expected expanded answer to the hidden
' Tampon1Ok box. Level 0 draws one of three special products: difference of squares, square of a
' difference or square of a sum. Level 1 draws a product of two signed binomials or a single
' factor distributed over a bracket. Both levels start Timer1, load the starting time into Chrono,
' reset the result widgets and disable the level selector until other code re-enables it.
Imports System.Math
Partial Public Class C1DevoirDevelop
    Inherits System.Windows.Forms.Form

    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the expected expanded answer for the current exercise; it is written here but kept
    ''' hidden when an exercise starts.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Only indices 0 and 1 are handled; any other selection leaves the form as it was.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            Dim i, mil2 As Integer
            Dim Sig1(2), Sig2(2), Sig3(2), Sig4(2), Sig5(2), Nom(3), Reponse1, Reponse2Bis, Reponse3, Reponse4, Terme1, Terme2, Terme3, Terme4 As String
            Dim Identic, debut1, debut2, debut3, debut4, IdenticBis As Integer
            Timer1.Start()
            ' Requires ListView4 to hold at least one item with three columns; the text of that
            ' third column becomes the clock's starting value.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            ' The index variables are still 0 here, so each sign array gets "-" at 0 and "+" at 1,
            ' and Nom gets P, Q, F at 0 to 2; a later random 0 or 1 picks the sign.
            Sig1(Identic + 0) = "-"
            Sig1(Identic + 1) = "+"
            Sig2(debut1 + 0) = "-"
            Sig2(debut1 + 1) = "+"
            Sig3(debut2 + 0) = "-"
            Sig3(debut2 + 1) = "+"
            Sig4(mil2 + 0) = "-"
            Sig4(mil2 + 1) = "+"
            Sig5(debut4 + 0) = "-"
            Sig5(debut4 + 1) = "+"
            Nom(IdenticBis + 0) = "P"
            Nom(IdenticBis + 1) = "Q"
            Nom(IdenticBis + 2) = "F"
            Randomize()
            Dim a1, a2, a3, a4, a5, a6, a7, a8, a9 As Integer
            ' Rnd returns a value in [0,1), so Int(20 * Rnd()) + 1 gives 1 to 20 and the 10-based
            ' draws give 1 to 10; a7 is always odd, from 1 to 39 (Int giving 7 yields 7*2+1 = 15).
            a1 = Int(20 * Rnd() + 0) + 1
            a2 = Int(10 * Rnd() + 0) + 1
            a3 = Int(10 * Rnd() + 0) + 1
            a4 = Int(10 * Rnd() + 0) + 1
            a7 = Int(20 * Rnd() + 0) * 2 + 1
            a9 = Int(10 * Rnd() + 0) + 1

            Identic = Identic + 1
            ' Each of these draws is 0 or 1 and selects "-" or "+" from a sign array.
            Identic = Int(2 * Rnd() + 0)
            debut1 = debut1 + 1
            debut1 = Int(2 * Rnd() + 0)
            mil2 = mil2 + 1
            mil2 = Int(2 * Rnd() + 0)
            debut2 = debut2 + 1
            debut2 = Int(2 * Rnd() + 0)
            debut3 = debut3 + 1
            debut3 = Int(2 * Rnd() + 0)
            ' Picks the exercise type, 1 to 3.
            IdenticBis = Int(3 * Rnd() + 0) + 1
            Reponse1 = Sig1(Identic) & a1.ToString
            Reponse2Bis = Sig2(debut1) & " " & a2.ToString
            Reponse3 = Sig3(debut2) & " " & a3.ToString
            Reponse4 = Sig4(debut3) & " " & a4.ToString
            Terme1 = Sig1(Identic) & a1.ToString
            Terme2 = Sig2(debut1) & a2.ToString
            Terme3 = Sig3(debut2) & a3.ToString
            Terme4 = Sig4(debut3) & a4.ToString
            ' Difference of squares: with a1 = 3 and a2 = 4 the question is (3a - 4)(3a + 4) and
            ' the answer 9a²-16.
            If IdenticBis = 1 Then
                OperationFait.Text = "(" & a1.ToString & "a - " & a2.ToString & ")" & "(" & a1.ToString & "a + " & a2.ToString & ")"
                Tampon1Ok.Text = (a1 * a1).ToString & "a²-" & (a2 * a2).ToString
            End If
            ' Square of a difference: with a1 = 3 and a2 = 4 the answer is 9a²-24a+16; type 3
            ' below differs only by a + before the middle term.
            If IdenticBis = 2 Then
                OperationFait.Text = "(" & a1.ToString & "a - " & a2.ToString & ")²"
                Tampon1Ok.Text = (a1 * a1).ToString & "a²-" & (2 * a1 * a2).ToString & "a+" & (a2 * a2).ToString
            End If
            If IdenticBis = 3 Then
                OperationFait.Text = "(" & a1.ToString & "a + " & a2.ToString & ")²"
                Tampon1Ok.Text = (a1 * a1).ToString & "a²+" & (2 * a1 * a2).ToString & "a+" & (a2 * a2).ToString
            End If
            ' Clears feedback from the previous exercise and hides the answer boxes so the
            ' expected result is not visible while answering.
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
            ' Locking the selector keeps a new pick from replacing the exercise in progress.
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Dim i, mil2 As Integer
            Dim Sig1(2), Sig2(2), Sig3(2), Sig4(2), Sig5(2), Nom(3), Reponse1, Reponse2Bis, Reponse3, Reponse4, Terme1, Terme2, Terme3, Terme4 As String
            Dim Identic, debut1, debut2, debut3, debut4, IdenticBis As Integer
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Sig1(Identic + 0) = "-"
            Sig1(Identic + 1) = "+"
            Sig2(debut1 + 0) = "-"
            Sig2(debut1 + 1) = "+"
            Sig3(debut2 + 0) = "-"
            Sig3(debut2 + 1) = "+"
            Sig4(mil2 + 0) = "-"
            Sig4(mil2 + 1) = "+"
            Sig5(debut4 + 0) = "-"
            Sig5(debut4 + 1) = "+"
            Nom(IdenticBis + 0) = "P"
            Nom(IdenticBis + 1) = "Q"
            Nom(IdenticBis + 2) = "F"

            Randomize()
            Dim a1, a2, a3, a4, a5, a6, a7, a8, a9 As Integer
            a1 = Int(20 * Rnd() + 0) + 1 'taille
            a2 = Int(10 * Rnd() + 0) + 1
            a3 = Int(10 * Rnd() + 0) + 1
            a4 = Int(10 * Rnd() + 0) + 1
            a7 = Int(20 * Rnd() + 0) * 2 + 1  'taille
            a9 = Int(10 * Rnd() + 0) + 1


            Identic = Identic + 1
            Identic = Int(2 * Rnd() + 0)
            debut1 = debut1 + 1
            debut1 = Int(2 * Rnd() + 0)
            mil2 = mil2 + 1
            mil2 = Int(2 * Rnd() + 0)
            debut2 = debut2 + 1
            debut2 = Int(2 * Rnd() + 0)
            debut3 = debut3 + 1
            debut3 = Int(2 * Rnd() + 0)
            IdenticBis = Int(3 * Rnd() + 0) + 1    'type
            Reponse1 = Sig1(Identic) & a1.ToString
            Reponse2Bis = Sig2(debut1) & " " & a2.ToString
            Reponse3 = Sig3(debut2) & " " & a3.ToString
            Reponse4 = Sig4(debut3) & " " & a4.ToString
            ' Each term is a signed string such as "+3" or "-7". The products below rely on Visual
            ' Basic converting these strings to numbers. A negative result's ToString carries its
            ' own minus sign, so only a "+" ever has to be inserted.
            Terme1 = Sig1(Identic) & a1.ToString
            Terme2 = Sig2(debut1) & a2.ToString
            Terme3 = Sig3(debut2) & a3.ToString
            Terme4 = Sig4(debut3) & a4.ToString
            If IdenticBis = 1 Then
                ' Expands (T1a + T2b)(T3a + T4b) into T1T3 a² + (T1T4 + T2T3) ab + T2T4 b². With
                ' +2, -3, +4, +5 the middle is 10 - 12 = -2 and the last -15, giving
                ' "8a²-2ab-15b²"; a negative leading coefficient prints as e.g. "-8a²".
                OperationFait.Text = "(" & Terme1.ToString & "a " & Terme2.ToString & "b)" & "(" & Terme3.ToString & "a " & Terme4.ToString & "b) "
                ' a2 and a4 are at least 1, so T2*T4 is never zero and exactly one of the six
                ' branches sets the answer. A zero middle coefficient drops the ab term: +2, +3,
                ' +4, -6 gives -12 + 12 = 0 and the answer "8a²-18b²".
                If Terme1 * Terme4 + Terme2 * Terme3 < 0 And Terme2 * Terme4 < 0 Then
                    Tampon1Ok.Text = (Terme1 * Terme3).ToString & "a²" & (Terme1 * Terme4 + Terme2 * Terme3).ToString & "ab" & (Terme2 * Terme4).ToString & "b²"
                End If
                If Terme1 * Terme4 + Terme2 * Terme3 > 0 And Terme2 * Terme4 > 0 Then
                    Tampon1Ok.Text = (Terme1 * Terme3).ToString & "a²+" & (Terme1 * Terme4 + Terme2 * Terme3).ToString & "ab+" & (Terme2 * Terme4).ToString & "b²"
                End If
                If Terme1 * Terme4 + Terme2 * Terme3 > 0 And Terme2 * Terme4 < 0 Then
                    Tampon1Ok.Text = (Terme1 * Terme3).ToString & "a²+" & (Terme1 * Terme4 + Terme2 * Terme3).ToString & "ab" & (Terme2 * Terme4).ToString & "b²"
                End If
                If Terme1 * Terme4 + Terme2 * Terme3 < 0 And Terme2 * Terme4 > 0 Then
                    Tampon1Ok.Text = (Terme1 * Terme3).ToString & "a²" & (Terme1 * Terme4 + Terme2 * Terme3).ToString & "ab+" & (Terme2 * Terme4).ToString & "b²"
                End If
                If Terme1 * Terme4 + Terme2 * Terme3 = 0 And Terme2 * Terme4 < 0 Then
                    Tampon1Ok.Text = (Terme1 * Terme3).ToString & "a²" & (Terme2 * Terme4).ToString & "b²"
                End If
                If Terme1 * Terme4 + Terme2 * Terme3 = 0 And Terme2 * Terme4 > 0 Then
                    Tampon1Ok.Text = (Terme1 * Terme3).ToString & "a²+" & (Terme2 * Terme4).ToString & "b²"
                End If
            End If
            If IdenticBis = 2 Then
                ' Distributes T1 over (T3a + T4b); T1*T4 is never zero, so exactly one branch
                ' runs. With -3, +2, -5 the question is "-3(+2a -5b)" and the answer "-6a+15b".
                OperationFait.Text = Terme1.ToString & "(" & Terme3.ToString & "a " & Terme4.ToString & "b)"
                If Terme1 * Terme4 < 0 Then
                    Tampon1Ok.Text = (Terme1 * Terme3).ToString & "a" & (Terme1 * Terme4).ToString & "b"
                End If
                If Terme1 * Terme4 > 0 Then
                    Tampon1Ok.Text = (Terme1 * Terme3).ToString & "a+" & (Terme1 * Terme4).ToString & "b"
                End If
            End If
            If IdenticBis = 3 Then

                ' Expands T1a(T3a + T4) into T1T3 a² + T1T4 a. With +2, -4, +3 the question is
                ' "+2a(-4a +3)" and the answer "-8a²+6a".
                OperationFait.Text = Terme1.ToString & "a(" & Terme3.ToString & "a " & Terme4.ToString & ")"
                If Terme1 * Terme4 < 0 Then
                    Tampon1Ok.Text = (Terme1 * Terme3).ToString & "a²" & (Terme1 * Terme4).ToString & "a"
                End If
                If Terme1 * Terme4 > 0 Then
                    Tampon1Ok.Text = (Terme1 * Terme3).ToString & "a²+" & (Terme1 * Terme4).ToString & "a"
                End If
            End If
            ' Same reset as level 0, except that the two action buttons are made visible and the
            ' second answer boxes are cleared as well.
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
    End Sub
End Class
