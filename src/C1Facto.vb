''' <summary>
''' Runs a timed factorisation drill on a form. Picking a lesson in the choix list, or pressing
''' BtnOperation, draws random integers, writes a problem into Enonce, and stores a worked step in
''' ReponseOk1 and the expected factorised form in ReponseOk2. Lesson 1 draws common-factor
''' problems; lesson 2 draws difference-of-squares and perfect-square problems. Each new problem
''' resets the result widgets and restarts Timer1 from 180, and each tick lowers Chrono until zero
''' ends the attempt. BtnReponse also ends the attempt, comparing the typed text with ReponseOk2
''' character for character and showing the found or missed picture.
''' </summary>
Public Class C1Facto
    Private Sub C1Facto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The countdown only starts once a lesson is picked: Timer1 is off until then.
        Chrono.Text = "180"
        ' The found, missed and time-up widgets and both stamps start hidden; only a drawn problem
        ' followed by BtnReponse or a timeout can reveal a result.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        Tampon1.Visible = False
        Tampon2.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        masquer.Visible = True
        Masquer2.Visible = True

        ' Chrono stays hidden until a lesson is chosen, because the lesson branches are the only
        ' code that makes it visible.
        Chrono.Visible = False
        Tampon1.Text = ""
        Reponse.Text = ""
        Tampon2.Text = ""
        ReponseOk1.Text = ""
        ReponseOk2.Text = ""
        Reponse.Text = ""
        Dim le_choix As String = "Choix"
        Dim choix_1 As String = "Factorisation : leçon 1"
        Dim choix_2 As String = "Factorisation : leçon 2"
        ' Index 0 holds a placeholder and indexes 1 and 2 are the lessons; every handler below
        ' tests SelectedIndex against exactly 1 and 2.
        Me.choix.Items.AddRange(New Object() {le_choix, choix_1, choix_2})
        ' Selecting index 0 raises SelectedIndexChanged, but index 0 matches neither lesson
        ' branch, so no problem is drawn and the timer stays stopped.
        Me.choix.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Draws a new problem each time the selection changes. The locals start at zero on every call,
    ''' so nothing carries over from the previous problem. BtnOperation_Click repeats the same steps
    ''' to draw another problem for the lesson already selected.
    ''' </summary>
    Private Sub choix_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles choix.SelectedIndexChanged
        Dim a As String
        Dim b As String
        Dim c As String
        Dim d As String
        Dim f As String
        Dim g As String
        Dim h As String
        Dim i As String
        Dim ua As Integer
        Dim ub As Integer
        Dim uc As Integer
        Dim ud As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o As Integer
        Dim p As Integer

        Dim r As Integer
        Dim s(2) As String
        Dim t(2) As String
        Dim u(2) As String
        Dim v(2) As String
        Dim w(2) As String
        Dim y(3) As String
        Dim x As Integer

        Dim z As Integer

        Dim ab As Integer
        Dim ac As Integer
        Dim ad As Integer
        Dim af As Integer

        ' Lesson 1 resets the screen, starts the countdown and then builds either a single-factor
        ' expression or a product-sum expression.
        If choix.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False

            Masquer2.Visible = True
            Chrono.Visible = True
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""
            Randomize()


            ' Every index here is still zero, so each sign array ends up holding "-" at index 0
            ' and "+" at index 1; a random 0 or 1 index later picks a sign from it.
            s(j) = "-"
            s(j + 1) = "+"
            t(ab + 0) = "-"
            t(ab + 1) = "+"
            u(ac + 0) = "-"
            u(ac + 1) = "+"
            v(l + 0) = "-"
            v(l + 1) = "+"
            w(r + 0) = "-"
            w(r + 1) = "+"


            y(k + 0) = "P"
            y(k + 1) = "Q"
            y(k + 2) = "F"


            Randomize()
            ' Int(20 * Rnd()) lies between 0 and 19 because Rnd is below 1, so m lies between 1
            ' and 20; n, o and p on the next lines lie between 1 and 10.
            m = Int((19 - 0 + 1) * Rnd() + 0) + 1
            n = Int((9 - 0 + 1) * Rnd() + 0) + 1
            o = Int((9 - 0 + 1) * Rnd() + 0) + 1
            p = Int((9 - 0 + 1) * Rnd() + 0) + 1

            ' Doubling and adding 1 makes z odd, from 1 (draw 0) to 39 (draw 19).
            z = Int((19 - 0 + 1) * Rnd() + 0) * 2 + 1


            ad = Int((9 - 0 + 1) * Rnd() + 0) + 1

            j = j + 1
            ' The earlier increment is overwritten: j, ab, l, ac and x each end as 0 or 1 and pick
            ' "-" or "+" from their arrays.
            j = Int((1 - 0 + 1) * Rnd() + 0)
            ab = ab + 1
            ab = Int((1 - 0 + 1) * Rnd() + 0)
            l = l + 1
            l = Int((1 - 0 + 1) * Rnd() + 0)
            ac = ac + 1
            ac = Int((1 - 0 + 1) * Rnd() + 0)
            x = x + 1
            x = Int((1 - 0 + 1) * Rnd() + 0)
            k = k + 1
            k = Int((2 - 0 + 1) * Rnd() + 0)


            b = s(j) & m.ToString 'a signe exemple 5  /  s=+ ;-
            d = t(ab) & " " & n.ToString 'b=4  / signe = - ; t=+ ; -
            g = u(ac) & " " & o.ToString 'p=2  / u=+ ; - ; signe +
            i = v(x) & " " & p.ToString ' q=3  / v=- ; + ; signe -

            ' Each string is a signed coefficient such as "+3" or "-4": a sign from the array
            ' followed by the magnitude. The product-sum branch below concatenates them directly
            ' into the expressions.
            a = s(j) & m.ToString 'a signe exemple 5  /  s=+ ;-
            c = t(ab) & n.ToString 'b=4  / signe = - ; t=+ ; -
            f = u(ac) & o.ToString 'p=2  / u=+ ; - ; signe +
            h = v(x) & p.ToString ' q=3  / v=- ; + ; signe -

            ' l equal to 1 gives "+", so roughly half the draws build a two-term expression with
            ' common factor m. z+2 and z+3 are consecutive integers with no common divisor, so m
            ' is their whole common factor. Example: m=3, z=5, s(j)="+", s(ac)="-" gives "+21a -
            ' 24b", and the expected answer is "3(7a - 8b)".
            If v(l) = "+" Then 'q=1  / v=- ; + ; signe -
                Enonce.Text = s(j) & m * (z + 2) & "a " & s(ac) & " " & (m * (z + 3)) & "b"
                ReponseOk1.Text = s(j) & m * (z + 2) & "a " & s(ac) & " " & (m * (z + 3)) & "b = " & s(j) & m & "x" & (z + 2) & "a " & s(ac) & " " & m & "x" & (z + 3) & "b"
                ' The four sign pairs are mutually exclusive. A leading "-" moves outside the
                ' bracket, and the sign inside the bracket is "+" when the two signs match and "-"
                ' when they differ.
                If s(j) = "+" And s(ac) = "+" Then
                    ' In VB, + binds tighter than &, so z + 2 is added before concatenation and
                    ' prints as a number (7 when z=5).
                    ReponseOk2.Text = m & "(" & z + 2 & "a + " & z + 3 & "b)"
                End If
                If s(j) = "-" And s(ac) = "-" Then
                    ReponseOk2.Text = "-" & m & "(" & z + 2 & "a + " & z + 3 & "b)"
                End If
                If s(j) = "+" And s(ac) = "-" Then
                    ReponseOk2.Text = m & "(" & z + 2 & "a - " & z + 3 & "b)"
                End If
                If s(j) = "-" And s(ac) = "+" Then
                    ReponseOk2.Text = "-" & m & "(" & z + 2 & "a - " & z + 3 & "b)"
                End If

            End If

            ' The "-" draw shows two products that share the factor (a x c y). The answer keeps
            ' that factor and combines the other two brackets term by term.
            If v(l) = "-" Then 'q=1  / v=- ; + ; signe -
                Enonce.Text = "(" & a & "x " & c & "y)(" & f & "x " & h & "y) " & s(j) & " (" & a & "x " & c & "y)(" & c & "x " & f & "y)"
                If s(j) = "+" Then
                    ReponseOk1.Text = "(" & a & "x " & c & "y)[(" & f & "x " & h & "y) " & s(j) & " (" & c & "x " & f & "y)]  =  (" & a & "x " & c & "y)(" & f & "x " & h & "y " & c & "x " & f & "y)"
                    ' Int turns the signed strings back into numbers. A positive sum prints
                    ' without a sign, so "x +" supplies one; negative sums carry their own "-",
                    ' and a zero sum takes the Else path. Example: a="+3", c="-4", f="+2", h="-5"
                    ' gives x coefficient 2-4=-2 and y coefficient -5+2=-3, so the expected text
                    ' is " (+3x -4y)(-2x -3y )".
                    If Int(h) + Int(f) > 0 Then
                        ReponseOk2.Text = " (" & a & "x " & c & "y)(" & Int(f) + Int(c) & "x +" & Int(h) + Int(f) & "y )"
                    Else
                        ReponseOk2.Text = " (" & a & "x " & c & "y)(" & Int(f) + Int(c) & "x " & Int(h) + Int(f) & "y )"
                    End If
                End If

                ' Subtracting the second product negates its bracket, so the x coefficient is f-c
                ' and the y coefficient is h-f. Example: f="+2", c="-4", h="-5" gives 6 and -7.
                If s(j) = "-" Then
                    ReponseOk1.Text = "(" & a & "x " & c & "y)[(" & f & "x " & h & "y) " & s(j) & " (" & c & "x " & f & "y)]"
                    If Int(h) - Int(f) > 0 Then
                        ReponseOk2.Text = " (" & a & "x " & c & "y)(" & Int(f) - Int(c) & "x +" & Int(h) - Int(f) & "y )"
                    Else
                        ReponseOk2.Text = " (" & a & "x " & c & "y)(" & Int(f) - Int(c) & "x " & Int(h) - Int(f) & "y )"
                    End If
                End If


            End If

        End If

        ' Lesson 2 uses the same reset and draws, then picks one of three pattern types with k.
        If choix.SelectedIndex = 2 Then


            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            Chrono.Visible = True
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""
            Randomize()

            s(j) = "-"
            s(j + 1) = "+"
            t(ab + 0) = "-"
            t(ab + 1) = "+"
            u(ac + 0) = "-"
            u(ac + 1) = "+"
            v(l + 0) = "-"
            v(l + 1) = "+"
            w(r + 0) = "-"
            w(r + 1) = "+"

            y(k + 0) = "P"
            y(k + 1) = "Q"
            y(k + 2) = "F"

            Randomize()
            m = Int((19 - 0 + 1) * Rnd() + 0) + 1
            n = Int((9 - 0 + 1) * Rnd() + 0) + 1
            o = Int((9 - 0 + 1) * Rnd() + 0) + 1
            p = Int((9 - 0 + 1) * Rnd() + 0) + 1

            z = Int((19 - 0 + 1) * Rnd() + 0) * 2 + 1


            ad = Int((9 - 0 + 1) * Rnd() + 0) + 1

            j = j + 1
            j = Int((1 - 0 + 1) * Rnd() + 0)
            ab = ab + 1
            ab = Int((1 - 0 + 1) * Rnd() + 0)
            l = l + 1
            l = Int((1 - 0 + 1) * Rnd() + 0)
            ac = ac + 1
            ac = Int((1 - 0 + 1) * Rnd() + 0)
            x = x + 1
            x = Int((1 - 0 + 1) * Rnd() + 0)
            ' Unlike lesson 1, k here ranges from 1 to 3 and chooses the pattern type below.
            k = Int((2 - 0 + 1) * Rnd() + 0) + 1


            b = s(j) & m.ToString 'a signe exemple 5  /  s=+ ;-
            d = t(ab) & " " & n.ToString 'b=4  / signe = - ; t=+ ; -
            g = u(ac) & " " & o.ToString 'p=2  / u=+ ; - ; signe +
            i = v(x) & " " & p.ToString ' q=3  / v=- ; + ; signe -

            a = s(j) & m.ToString 'a signe exemple 5  /  s=+ ;-
            c = t(ab) & n.ToString 'b=4  / signe = - ; t=+ ; -
            f = u(ac) & o.ToString 'p=2  / u=+ ; - ; signe +
            h = v(x) & p.ToString ' q=3  / v=- ; + ; signe -


            ' Type 1 is m²a² ± n². Only the minus sign factors, as a difference of squares.
            ' Example: m=3, n=4 gives "9a² - 16", and the expected answer is "(3a - 4)(3a + 4)".
            If k = 1 Then

                Enonce.Text = m * m & "a² " & s(j).ToString & " " & n * n
                If s(j) = "-" Then
                    ReponseOk1.Text = m * m & "a² " & s(j).ToString & " " & n * n & "  =  (" & m & "a)² - (" & n & ")²"
                    ReponseOk2.Text = "(" & m & "a - " & n & ")(" & m & "a + " & n & ")"
                Else
                    ' A sum of two squares has no real factorisation, so the expected answer is
                    ' the literal word impossible.
                    ReponseOk1.Text = "impossible"
                    ReponseOk2.Text = "impossible"
                End If


            End If

            ' Type 2 is the same pattern with a leading coefficient of 1. Example: n=4 gives "a² -
            ' 16", and the expected answer is "(a - 4)(a + 4)".
            If k = 2 Then
                Enonce.Text = "a² " & s(j).ToString & " " & n * n
                If s(j) = "-" Then
                    ReponseOk1.Text = "a² " & s(j).ToString & " " & n * n & "  =  (a)² - (" & n & ")²"
                    ReponseOk2.Text = "(a - " & n & ")(a + " & n & ")"
                Else
                    ReponseOk1.Text = "impossible"
                    ReponseOk2.Text = "impossible"
                End If


            End If
            ' Type 3 is a perfect-square trinomial whose constant is always added and whose middle
            ' term takes the drawn sign. Example: m=2, n=5, "-" gives "4a² - 20a + 25", and the
            ' expected answer is "(2a - 5)²".
            If k = 3 Then


                Enonce.Text = m * m & "a² " & s(j).ToString & " " & 2 * m * n & "a + " & n * n


                If s(j) = "-" Then
                    ReponseOk1.Text = m * m & "a² " & s(j).ToString & " " & 2 * m * n & "a + " & n * n & "  =  (" & m & "a)² - 2x" & m & "x" & n & "a + (" & n & ")²"
                    ReponseOk2.Text = "(" & m & "a - " & n & ")²"


                Else
                    ReponseOk1.Text = m * m & "a² " & s(j).ToString & " " & 2 * m * n & "a + " & n * n & "  =  (" & m & "a)² + 2x" & m & "x" & n & "a + (" & n & ")²"
                    ReponseOk2.Text = "(" & m & "a + " & n & ")²"
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends the attempt: the answer box is locked and Masquer2, shown again by every new problem,
    ''' is hidden. The typed text is then judged against ReponseOk2. With the placeholder selected,
    ''' only these first two steps run.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnReponse.Click
        Masquer2.Visible = False

        Reponse.Enabled = False

        If choix.SelectedIndex = 1 Then
            ' Plain string equality, so spacing, signs and case must match exactly. For example,
            ' lesson 1 product-sum answers begin with a space and end with "y )".
            If Reponse.Text = ReponseOk2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
            End If
            ' This test is the complement of the previous one, so exactly one of the two blocks
            ' runs and the timer always stops.
            If Reponse.Text <> ReponseOk2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If
        End If
        If choix.SelectedIndex = 2 Then
            If Reponse.Text = ReponseOk2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
            End If
            If Reponse.Text <> ReponseOk2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Draws a fresh problem for the lesson already selected, without changing the list. Every step
    ''' and range is the same as in the selection handler, so the two must change together or the
    ''' lessons will behave differently depending on how a problem was drawn.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOperation.Click
        Dim a As String
        Dim b As String
        Dim c As String
        Dim d As String
        Dim f As String
        Dim g As String
        Dim h As String
        Dim i As String
        Dim ua As Integer
        Dim ub As Integer
        Dim uc As Integer
        Dim ud As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o As Integer
        Dim p As Integer

        Dim r As Integer
        Dim s(2) As String
        Dim t(2) As String
        Dim u(2) As String
        Dim v(2) As String
        Dim w(2) As String
        Dim y(3) As String
        Dim x As Integer

        Dim z As Integer

        Dim ab As Integer
        Dim ac As Integer
        Dim ad As Integer
        Dim af As Integer

        ' The lesson 1 reset, including Timer1.Start and Chrono back to 180, gives each new
        ' problem a full countdown.
        If choix.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False

            Masquer2.Visible = True
            Chrono.Visible = True
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""
            Randomize()


            ' The indexes are still zero, so these fills again produce "-" at index 0 and "+" at
            ' index 1 in each sign array.
            s(j) = "-"
            s(j + 1) = "+"
            t(ab + 0) = "-"
            t(ab + 1) = "+"
            u(ac + 0) = "-"
            u(ac + 1) = "+"
            v(l + 0) = "-"
            v(l + 1) = "+"
            w(r + 0) = "-"
            w(r + 1) = "+"


            y(k + 0) = "P"
            y(k + 1) = "Q"
            y(k + 2) = "F"


            Randomize()
            ' Same ranges as before: m from 1 to 20; n, o and p from 1 to 10; z odd from 1 to 39.
            m = Int((19 - 0 + 1) * Rnd() + 0) + 1
            n = Int((9 - 0 + 1) * Rnd() + 0) + 1
            o = Int((9 - 0 + 1) * Rnd() + 0) + 1
            p = Int((9 - 0 + 1) * Rnd() + 0) + 1

            z = Int((19 - 0 + 1) * Rnd() + 0) * 2 + 1

            ad = Int((9 - 0 + 1) * Rnd() + 0) + 1

            j = j + 1
            j = Int((1 - 0 + 1) * Rnd() + 0)
            ab = ab + 1
            ab = Int((1 - 0 + 1) * Rnd() + 0)
            l = l + 1
            l = Int((1 - 0 + 1) * Rnd() + 0)
            ac = ac + 1
            ac = Int((1 - 0 + 1) * Rnd() + 0)
            x = x + 1
            x = Int((1 - 0 + 1) * Rnd() + 0)
            k = k + 1
            ' j, ab, l, ac and x end as 0 or 1 and choose signs; k ends between 0 and 2.
            k = Int((2 - 0 + 1) * Rnd() + 0)


            b = s(j) & m.ToString 'a signe exemple 5  /  s=+ ;-
            d = t(ab) & " " & n.ToString 'b=4  / signe = - ; t=+ ; -
            g = u(ac) & " " & o.ToString 'p=2  / u=+ ; - ; signe +
            i = v(x) & " " & p.ToString ' q=3  / v=- ; + ; signe -

            a = s(j) & m.ToString 'a signe exemple 5  /  s=+ ;-
            c = t(ab) & n.ToString 'b=4  / signe = - ; t=+ ; -
            f = u(ac) & o.ToString 'p=2  / u=+ ; - ; signe +
            h = v(x) & p.ToString ' q=3  / v=- ; + ; signe -

            ' Common-factor case. Example: m=2, z=1, s(j)="-", s(ac)="-" gives "-6a - 8b", and the
            ' expected answer is "-2(3a + 4b)".
            If v(l) = "+" Then 'q=1  / v=- ; + ; signe -
                Enonce.Text = s(j) & m * (z + 2) & "a " & s(ac) & " " & (m * (z + 3)) & "b"
                ReponseOk1.Text = s(j) & m * (z + 2) & "a " & s(ac) & " " & (m * (z + 3)) & "b = " & s(j) & m & "x" & (z + 2) & "a " & s(ac) & " " & m & "x" & (z + 3) & "b"
                If s(j) = "+" And s(ac) = "+" Then
                    ReponseOk2.Text = m & "(" & z + 2 & "a + " & z + 3 & "b)"
                End If
                If s(j) = "-" And s(ac) = "-" Then
                    ReponseOk2.Text = "-" & m & "(" & z + 2 & "a + " & z + 3 & "b)"
                End If
                If s(j) = "+" And s(ac) = "-" Then
                    ReponseOk2.Text = m & "(" & z + 2 & "a - " & z + 3 & "b)"
                End If
                If s(j) = "-" And s(ac) = "+" Then
                    ReponseOk2.Text = "-" & m & "(" & z + 2 & "a - " & z + 3 & "b)"
                End If

            End If

            ' Product-sum case. The answer keeps (a x c y) and adds or subtracts the remaining
            ' brackets coefficient by coefficient, with "x +" added before a positive y
            ' coefficient.
            If v(l) = "-" Then 'q=1  / v=- ; + ; signe -
                Enonce.Text = "(" & a & "x " & c & "y)(" & f & "x " & h & "y) " & s(j) & " (" & a & "x " & c & "y)(" & c & "x " & f & "y)"
                If s(j) = "+" Then
                    ReponseOk1.Text = "(" & a & "x " & c & "y)[(" & f & "x " & h & "y) " & s(j) & " (" & c & "x " & f & "y)]  =  (" & a & "x " & c & "y)(" & f & "x " & h & "y " & c & "x " & f & "y)"
                    If Int(h) + Int(f) > 0 Then
                        ReponseOk2.Text = " (" & a & "x " & c & "y)(" & Int(f) + Int(c) & "x +" & Int(h) + Int(f) & "y )"
                    Else
                        ReponseOk2.Text = " (" & a & "x " & c & "y)(" & Int(f) + Int(c) & "x " & Int(h) + Int(f) & "y )"
                    End If
                End If

                If s(j) = "-" Then
                    ReponseOk1.Text = "(" & a & "x " & c & "y)[(" & f & "x " & h & "y) " & s(j) & " (" & c & "x " & f & "y)]"
                    If Int(h) - Int(f) > 0 Then
                        ReponseOk2.Text = " (" & a & "x " & c & "y)(" & Int(f) - Int(c) & "x +" & Int(h) - Int(f) & "y )"
                    Else
                        ReponseOk2.Text = " (" & a & "x " & c & "y)(" & Int(f) - Int(c) & "x " & Int(h) - Int(f) & "y )"
                    End If
                End If


            End If


        End If

        ' Lesson 2 draws again, with k from 1 to 3 choosing among the three patterns.
        If choix.SelectedIndex = 2 Then


            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            Chrono.Visible = True
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""
            Randomize()

            s(j) = "-"
            s(j + 1) = "+"
            t(ab + 0) = "-"
            t(ab + 1) = "+"
            u(ac + 0) = "-"
            u(ac + 1) = "+"
            v(l + 0) = "-"
            v(l + 1) = "+"
            w(r + 0) = "-"
            w(r + 1) = "+"

            y(k + 0) = "P"
            y(k + 1) = "Q"
            y(k + 2) = "F"

            Randomize()
            m = Int((19 - 0 + 1) * Rnd() + 0) + 1
            n = Int((9 - 0 + 1) * Rnd() + 0) + 1
            o = Int((9 - 0 + 1) * Rnd() + 0) + 1
            p = Int((9 - 0 + 1) * Rnd() + 0) + 1

            z = Int((19 - 0 + 1) * Rnd() + 0) * 2 + 1


            ad = Int((9 - 0 + 1) * Rnd() + 0) + 1

            j = j + 1
            j = Int((1 - 0 + 1) * Rnd() + 0)
            ab = ab + 1
            ab = Int((1 - 0 + 1) * Rnd() + 0)
            l = l + 1
            l = Int((1 - 0 + 1) * Rnd() + 0)
            ac = ac + 1
            ac = Int((1 - 0 + 1) * Rnd() + 0)
            x = x + 1
            x = Int((1 - 0 + 1) * Rnd() + 0)
            k = Int((2 - 0 + 1) * Rnd() + 0) + 1


            b = s(j) & m.ToString 'a signe exemple 5  /  s=+ ;-
            d = t(ab) & " " & n.ToString 'b=4  / signe = - ; t=+ ; -
            g = u(ac) & " " & o.ToString 'p=2  / u=+ ; - ; signe +
            i = v(x) & " " & p.ToString ' q=3  / v=- ; + ; signe -

            a = s(j) & m.ToString 'a signe exemple 5  /  s=+ ;-
            c = t(ab) & n.ToString 'b=4  / signe = - ; t=+ ; -
            f = u(ac) & o.ToString 'p=2  / u=+ ; - ; signe +
            h = v(x) & p.ToString ' q=3  / v=- ; + ; signe -


            ' Difference of squares. Example: m=5, n=1, "-" gives "25a² - 1", and the expected
            ' answer is "(5a - 1)(5a + 1)"; the "+" draw expects impossible.
            If k = 1 Then

                Enonce.Text = m * m & "a² " & s(j).ToString & " " & n * n
                If s(j) = "-" Then
                    ReponseOk1.Text = m * m & "a² " & s(j).ToString & " " & n * n & "  =  (" & m & "a)² - (" & n & ")²"
                    ReponseOk2.Text = "(" & m & "a - " & n & ")(" & m & "a + " & n & ")"
                Else
                    ReponseOk1.Text = "impossible"
                    ReponseOk2.Text = "impossible"
                End If


            End If

            ' Leading coefficient 1. Example: n=7, "-" gives "a² - 49", and the expected answer is
            ' "(a - 7)(a + 7)".
            If k = 2 Then
                Enonce.Text = "a² " & s(j).ToString & " " & n * n
                If s(j) = "-" Then
                    ReponseOk1.Text = "a² " & s(j).ToString & " " & n * n & "  =  (a)² - (" & n & ")²"
                    ReponseOk2.Text = "(a - " & n & ")(a + " & n & ")"
                Else
                    ReponseOk1.Text = "impossible"
                    ReponseOk2.Text = "impossible"
                End If


            End If
            ' Perfect square. Example: m=1, n=3, "+" gives "1a² + 6a + 9", and the expected answer
            ' is "(1a + 3)²", because m is printed even when it is 1.
            If k = 3 Then


                Enonce.Text = m * m & "a² " & s(j).ToString & " " & 2 * m * n & "a + " & n * n


                If s(j) = "-" Then
                    ReponseOk1.Text = m * m & "a² " & s(j).ToString & " " & 2 * m * n & "a + " & n * n & "  =  (" & m & "a)² - 2x" & m & "x" & n & "a + (" & n & ")²"
                    ReponseOk2.Text = "(" & m & "a - " & n & ")²"


                Else
                    ReponseOk1.Text = m * m & "a² " & s(j).ToString & " " & 2 * m * n & "a + " & n * n & "  =  (" & m & "a)² + 2x" & m & "x" & n & "a + (" & n & ")²"
                    ReponseOk2.Text = "(" & m & "a + " & n & ")²"
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick counts the countdown down by one from the 180 set when a problem is drawn.
    ''' BtnReponse stops the timer early, so only an unanswered problem reaches zero.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Chrono.Text is read as a number, decreased and written back as text, so "180" becomes
        ' "179".
        Chrono.Text -= 1

        ' At zero the attempt is closed like a missed answer, with the time-up text shown and the
        ' answer box locked, so BtnReponse can no longer accept new typing.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

End Class
