' Runs a timed sequence drill. One button builds an arithmetic exercise, asking for a term U or a
' sum S, and another builds a geometric one, asking for a term V or a sum S. Each stores its
' expected result in TamponOk or Tampon1Ok as text. Both exercises share Timer1 and the two
' countdown labels, so starting either one restarts the countdown at 180 ticks. Checking the first
' exercise shows the stored answer and its worked steps, then grades by exact text match. At zero,
' the tick handler reveals both stored answers and marks any exercise that was built but not yet
' graded as wrong.
Partial Public Class C2Suite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tick handler only marks a grade label whose text is empty, so both start cleared.
    ''' </summary>
    Private Sub C2Suite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        appreciation.Text = ""
        appreciation2.Text = ""


    End Sub

    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click


        ' Clearing TamponOk and appreciation resets the state the tick handler tests, so an
        ' earlier exercise is not marked again.
        reponse.Text = ""
        reponseOk.Text = ""
        TamponOk.Text = ""
        appreciation.Text = ""

        Timer1.Start()
        Chrono.Text = "180"
        chrono2.Text = "180"


        Randomize()
        ' Int(10*Rnd())+1 gives 1 to 10. Below, i runs 1 to 20, u and r run 0 to 19, and k is 0 or
        ' 1.
        a = Int(10 * (Rnd() + 0)) + 1         'génère un nombre aléatoire
        b = Int(10 * (Rnd() + 0)) + 1         'génère un nombre aléatoire
        c = Int(10 * (Rnd() + 0)) + 1         'génère un nombre aléatoire
        d = Int(10 * (Rnd() + 0)) + 1         'génère un nombre aléatoire
        i = Int(20 * (Rnd() + 0)) + 1         'génère un nombre aléatoire
        u = Int((20 * Rnd()) + 0)
        r = Int((20 * Rnd()) + 0)
        k = Int((2 * Rnd()) + 0)         'génère un nombre aléatoire

        If k = 0 Then
            Enonce.Text = "U"
            nEnonce.Text = i
            Un.Text = u & " + " & r & "n"
            Uo.Text = u
            Un1.Text = "Un + " & r
            ' The term of rank i is u + r*i, so u=3, r=2, i=4 stores 11.
            TamponOk.Text = u + r * i
            masque1.Visible = True
            masque11.Visible = True

        End If

        If k = 1 Then
            Enonce.Text = "S"
            nEnonce.Text = i
            Un.Text = u & " + " & r & "n"
            Uo.Text = u
            Un1.Text = "Un + " & r
            ' Uo.Text holds u, so this is i*(2u + r*(i-1))/2; for u=3, r=2, i=4 that gives 4*12/2
            ' = 24.
            TamponOk.Text = ((i * (CType(Uo.Text, Double) + u + r * (i - 1))) / 2)

            masque1.Visible = True
            masque11.Visible = True
        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click

        ' Stopping the shared timer also halts the countdown for the geometric exercise.
        Timer1.Stop()
        reponseOk.Text = TamponOk.Text

        ' k, i and u are shared with BtnOperation2_Click, so this round's kind, rank and first
        ' term are read back from its own fields.
        Dim k As Integer = If(Enonce.Text = "S", 1, 0)
        Dim i As Integer = Val(nEnonce.Text)
        Dim u As Integer = Val(Uo.Text)
        If k = 0 Then
            Enonce.Text = "U"
            nEnonce.Text = i
            SuiteN1.Text = i
            SuiteN2.Text = i
            ' r is assigned only in BtnOperation1_Click, so the field still holds this round's
            ' value.
            ValeurUn1.Text = u & " + " & r & " x " & i
            ValeurUn2.Text = u + r * i
            nUn1.Text = i
            nUn2.Text = i
            ValeurUn22.Text = u + r * i
            nUn3.Text = i - 1
            r1.Text = r

            masque1.Visible = False
            masque11.Visible = True
        End If

        If k = 1 Then
            Enonce.Text = "S"
            nEnonce.Text = i
            Un.Text = u & " + " & r & "n"
            nS1.Text = i
            nS2.Text = i
            SuiteN1.Text = i
            SuiteN2.Text = i
            ValeurUn1.Text = u & " + " & r & " x " & i
            ValeurUn2.Text = u + r * i
            nUn1.Text = i
            nUn2.Text = i
            ValeurUn22.Text = u + r * i
            nUn3.Text = i - 1
            r1.Text = r


            ' & binds more loosely than +, so u + r*(i-1) is summed before concatenation; u=3,
            ' r=2, i=4 shows 4(3 + 9).
            FSomme.Text = i & "(" & Uo.Text & " + " & u + r * (i - 1) & ")"
            ValeurSomme.Text = ((i * (CType(Uo.Text, Double) + u + r * (i - 1))) / 2)

            masque1.Visible = True
            masque11.Visible = False

        End If

        ' Grading compares strings exactly, so the typed answer must match the stored number's
        ' formatting.
        If reponse.Text = reponseOk.Text Then
            appreciation.Text = "√"
            appreciation.ForeColor = Color.Lime

        Else
            appreciation.Text = "x"
            appreciation.ForeColor = Color.Red

        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each label's text is converted to a number, decremented by one and written back.
        Chrono.Text = Chrono.Text - 1
        chrono2.Text = chrono2.Text - 1

        If Chrono.Text = 0 Or chrono2.Text = 0 Then
            masque1.Visible = False
            masque11.Visible = False
            masque3.Visible = False
            masque33.Visible = False
            ' The red x goes only to an exercise whose buffer was filled and whose grade is still
            ' empty.
            If TamponOk.Text <> "" And appreciation.Text = "" Then
                appreciation.Text = "x"
                appreciation.ForeColor = Color.Red
            End If
            If Tampon1Ok.Text <> "" And appreciation2.Text = "" Then
                appreciation2.Text = "x"
                appreciation2.ForeColor = Color.Red
            End If
            Timer1.Stop()
            ' Both stored answers are revealed whichever exercise timed out.
            reponseOk.Text = TamponOk.Text
            Reponse1Ok.Text = Tampon1Ok.Text
        End If

    End Sub

    Private Sub BtnOperation2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation2.Click

        Reponse1.Text = ""
        Reponse1Ok.Text = ""
        Tampon1Ok.Text = ""
        appreciation2.Text = ""
        masque1.Visible = True
        masque3.Visible = True

        Timer1.Start()
        Chrono.Text = "180"
        chrono2.Text = "180"

        Randomize()
        a = Int(10 * (Rnd() + 0)) + 1         'génère un nombre aléatoire
        b = Int(10 * (Rnd() + 0)) + 1         'génère un nombre aléatoire
        c = Int(10 * (Rnd() + 0)) + 1         'génère un nombre aléatoire
        d = Int(10 * (Rnd() + 0)) + 1         'génère un nombre aléatoire
        ' Here i runs 1 to 10 and q runs 0 to 9, which keeps q^i at most 9^10.
        i = Int(10 * (Rnd() + 0)) + 1         'génère un nombre aléatoire
        u = Int((20 * Rnd()) + 0)
        q = Int((10 * Rnd()) + 0)
        k = Int((2 * Rnd()) + 0)         'génère un nombre aléatoire

        If k = 0 Then
            VEnonce.Text = "V"
            nEnonceV.Text = i
            Vo2.Text = u
            Vo1.Text = u
            qVo.Text = q
            qVn.Text = q & "Vn"
            ' u=2, q=3, i=4 gives 2*81 = 162.
            Tampon1Ok.Text = u * (q ^ i)
            masque3.Visible = True
            masque33.Visible = True

        End If

        If k = 1 Then
            VEnonce.Text = "S"
            nEnonceV.Text = i
            Vo2.Text = u
            Vo1.Text = u
            qVo.Text = q
            qVn.Text = q & "Vn"
            ' When q is 1, 1 - q would be zero, so the sum is i*u instead. Otherwise u=2, q=3, i=4
            ' gives 2*(1-81)/(1-3) = 80.
            If q = 1 Then
                Tampon1Ok.Text = i * u
            Else : Tampon1Ok.Text = u * ((1 - q ^ i) / (1 - q))
            End If
            masque3.Visible = True
            masque33.Visible = True

        End If

    End Sub


End Class
