' Drives a timed revision form with three exercise sections: image questions loaded from two
' pipe-delimited files, randomly generated circle and sphere equations, and level-line problems
' about a segment AB. On load, each file fills its own ListView with one row per line, and
' question and answer rows are paired by position through the shared index i. Each section's next
' button draws random values into the shared fields, restarts the 180-second countdown and writes
' the statement. Its answer button must come after, since it rebuilds the solution from those same
' fields, so it shows the result of whichever draw ran last.
Imports System.IO

Public Class C2Barycentre

    ''' <summary>
    ''' Shared by every section: the next buttons write these values and the answer buttons read
    ''' them back.
    ''' </summary>
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x, y, z, dx, dy, dz As Double
    ''' <summary>
    ''' k selects the question type and is shared by all sections, so an answer button follows the
    ''' type drawn by the last next button pressed in any section.
    ''' </summary>
    Dim k, k1, k2, k3, k4, k5, m, n, p, m1, n1, p1, arrangement As Double
    Dim i As Integer
    Dim chemin As String
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2BaryQuestion.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2BaryReponse.txt"
    Dim C2TrigoQuestion As String() = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2BaryQuestion.txt")
    Dim BaryQuestion, BaryReponse As ListViewItem




    Private Sub C2Barycentre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2BaryQuestion.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2BaryReponse.txt", "|")
        ' i is still 0 here, so both lists need at least one row or Item(0) throws.
        BaryQuestion = Me.ListView1.Items.Item(i)
        BaryReponse = Me.ListView2.Items.Item(i)


    End Sub
#Region " Méthodes "
    '********************************************************************
    ' NAME/TITLE:            Fill_TreeView
    ' PARAMETER RECIEVED:    ByVal spath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt"
    '                        ByVal sSeperator As String = "|"
    '**********************************************************************
    Private Function Fill_TreeView(Optional ByVal sPath As String =
                 "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                Optional ByVal sSeperator As String = "|") As Boolean
        ' Reads sPath line by line into ListView1, and columns 0, 1 and 2 of each line become the
        ' item's sub-items, which the image handlers read as file paths. Returns False if any step
        ' throws, including a missing file, because the StreamReader is opened before the Exists
        ' test.
        Dim arrData As String()
        Dim tmpList As New ArrayList
        Dim bSuccess As Boolean = False
        Try
            Dim itmx As ListViewItem
            Dim objReader As System.IO.StreamReader
            Dim inputLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so every file is split on "|" whatever the
            ' caller passes.
            sSeperator = "|"
            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                Do
                    inputLine = objReader.ReadLine()
                    ' ReadLine returns Nothing only at end of file; a blank line still adds an
                    ' item with one empty column.
                    If Not inputLine Is Nothing Then
                        arrData = inputLine.Split(sSeperator)
                        itmx = New ListViewItem(arrData)
                        Me.ListView1.Items.Add(itmx)
                    End If
                Loop Until inputLine Is Nothing
                objReader.Close()
            End If
            bSuccess = True
        Catch ex As Exception
        End Try
        Return bSuccess
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, but fills ListView2 with the answer rows and falls back to
    ''' textfile2; row n here answers row n of ListView1.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String =
                 "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
                                Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrData As String()
        Dim tmpList As New ArrayList
        Dim bSuccess As Boolean = False
        Try
            Dim itmx As ListViewItem
            Dim objReader As System.IO.StreamReader
            Dim inputLine As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"
            objReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView2.View = View.Details
                Me.ListView2.GridLines = True
                Me.ListView2.FullRowSelect = True
                Do
                    inputLine = objReader.ReadLine()
                    If Not inputLine Is Nothing Then
                        arrData = inputLine.Split(sSeperator)
                        itmx = New ListViewItem(arrData)
                        Me.ListView2.Items.Add(itmx)
                    End If
                Loop Until inputLine Is Nothing
                objReader.Close()
            End If
            bSuccess = True
        Catch ex As Exception
        End Try
        Return bSuccess
    End Function

    Private Sub BtnOperation1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click
        Reponse1.Visible = False
        Reponse2.Visible = False
        BtnQuestionSuivante.Enabled = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = False
        Timer1.Start()
        Chrono.Text = "180"
        Randomize()
        i = Me.ListView1.Items.Count
        ' Int(count * Rnd()) gives an index from 0 to count-1, since Rnd is below 1: with 5 rows
        ' and Rnd = 0.73, Int(3.65) = 3.
        i = Int(i * (Rnd() + 0))
        ' Int(1 * Rnd()) is always 0, so only the type-three branch runs here and in the three
        ' handlers below.
        k = Int(1 * (Rnd() + 0))

        'TYPE TROIS
        If k = 0 Then
            BaryQuestion = Me.ListView1.Items.Item(i)
            ' Columns 0 and 1 of the row hold image paths; Image.FromFile throws if a path cannot
            ' be loaded.
            Question1.Image = Image.FromFile("" & BaryQuestion.SubItems(0).Text & "")
            Question2.Image = Image.FromFile("" & BaryQuestion.SubItems(1).Text & "")
        End If
    End Sub

    Private Sub BtnQuestionSuivante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnQuestionSuivante.Click
        Reponse1.Visible = False
        Reponse2.Visible = False
        'TYPE TROIS
        If k = 0 Then
            BaryQuestion = Me.ListView1.Items.Item(i)
            ' Second step of the same question: column 2 replaces the first picture, reusing the
            ' index i drawn by BtnOperation1.
            Question1.Image = Image.FromFile("" & BaryQuestion.SubItems(2).Text & "")
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        Timer1.Stop()
        Reponse1.Visible = True
        Reponse2.Visible = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = True
        'TYPE TROIS
        If k = 0 Then
            ' Same index i into ListView2, so the answer comes from the matching line of the
            ' answer file.
            BaryReponse = Me.ListView2.Items.Item(i)
            Reponse1.Image = Image.FromFile("" & BaryReponse.SubItems(0).Text & "")
            Reponse2.Image = Image.FromFile("" & BaryReponse.SubItems(1).Text & "")
        End If
    End Sub

    Private Sub BtnSuiteReponse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSuiteReponse.Click
        'TYPE TROIS
        If k = 0 Then
            BaryReponse = Me.ListView2.Items.Item(i)
            ' Continues the answer with column 2 of the same answer row.
            Reponse1.Image = Image.FromFile("" & BaryReponse.SubItems(2).Text & "")
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number and back once a second (Interval 1000). Timer1 stops
        ' when the count reaches 0.
        Chrono.Text -= 1
        If Val(Chrono.Text) <= 0 Then Timer1.Stop()
    End Sub

#End Region

#Region "SUITE MODULE "
    Private Sub SuivantModule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SuivantModule.Click
        Timer1.Start()
        Chrono.Text = "180"
        Reponses1.Text = ""
        Reponses2.Text = ""
        Reponses3.Text = ""

        Randomize()
        ' a and b range from 0 to 19 for the centre, while c and d range from 2 to 21, so a radius
        ' is never zero. k is 0 for a circle and 1 for a sphere.
        a = Int(20 * (Rnd() + 0))
        b = Int(20 * (Rnd() + 0))
        c = Int(20 * (Rnd() + 0)) + 2
        d = Int(20 * (Rnd() + 0)) + 2

        i = Me.ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        k = Int(2 * (Rnd() + 0))

        'TYPE UN
        If k = 0 Then
            Enoncer1.Text = "Soit un cercle de centre O(" & a & " ; " & b & ") et de rayon " & c
            Enoncer2.Text = "Déterminer son équation cartésienne"

        End If


        If k = 1 Then
            Enoncer1.Text = "Soit une sphère de centre O(" & a & " ; " & b & " ; " & c & ") et de rayon " & d
            Enoncer2.Text = "Déterminer son équation cartésienne"

        End If


    End Sub

    Private Sub ReponseModule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReponseModule.Click

        If k = 0 Then
            Reponses1.Text = "Soit M(x ; y) un point du cercle (c). On a : OM² = r²."
            Reponses2.Text = " (c) : (x - " & a & ")² + (y - " & b & ")² = " & c & "²"
            ' Expanding (x-a)²+(y-b)²=c² gives the constant a²+b²-c², and its sign picks the
            ' written operator. For a=3, b=4, c=2 the constant is 21 and the line ends "+ 21 = 0".
            ' For a=1, b=1, c=5 it is -23, negated to print "- 23". A zero constant takes the Else
            ' branch and prints "- 0".
            If a * a + b * b - c * c > 0 Then
                Reponses3.Text = "(c) : x² + y² - " & 2 * a & "x - " & 2 * b & "y + " & a * a + b * b - c * c & " = 0"
            Else
                Reponses3.Text = "(c) : x² + y² - " & 2 * a & "x - " & 2 * b & "y - " & -(a * a + b * b - c * c) & " = 0"
            End If

        End If

        If k = 1 Then
            Reponses1.Text = "Soit M(x ; y ; z) un point de cette sphère (c). On a : OM² = r²."
            Reponses2.Text = " (c) : (x - " & a & ")² + (y - " & b & ")² + (z - " & c & ")² = " & d & "²"
            ' For the sphere, c is the z-coordinate of the centre and d the radius, and the
            ' constant a²+b²+c²-d² follows the same sign rule.
            If a * a + b * b + c * c - d * d > 0 Then
                Reponses3.Text = "(c) : x² + y² + z² - " & 2 * a & "x - " & 2 * b & "y - " & 2 * c & "z + " & a * a + b * b + c * c - d * d & " = 0"
            Else
                Reponses3.Text = "(c) : x² + y² + z² - " & 2 * a & "x - " & 2 * b & "y - " & 2 * c & "z - " & -(a * a + b * b + c * c - d * d) & " = 0"
            End If

        End If

    End Sub
#End Region

#Region "LIGNE DE NIVEAU"
    Private Sub BtnSuivantLN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSuivantLN.Click
        Timer1.Start()
        Chrono.Text = "180"
        ReponseLigneNiveau1.Text = ""
        ReponseLigneNiveau2.Text = ""
        ReponseLigneNiveau3.Text = ""

        Randomize()
        ' a from 5 to 24 is the constant on the right-hand side and b from 1 to 10 is the length
        ' AB.
        a = Int(20 * (Rnd() + 0)) + 5
        b = Int(10 * (Rnd() + 0)) + 1
        c = Int(20 * (Rnd() + 0)) + 2

        i = Me.ListView1.Items.Count
        i = Int(i * (Rnd() + 0))
        k = Int(2 * (Rnd() + 0))

        'Type Une
        If k = 0 Then
            EnoncerLigneNiveau1.Text = "Déterminer l'ensemble des points tel que : " & "MA² + MB² = " & a
            EnoncerLigneNiveau2.Text = "Le segment AB = " & b & "cm"
            PictureBox1.Visible = False
            PictureBox2.Visible = False
        End If

        'Type deux
        If k = 1 Then
            EnoncerLigneNiveau1.Text = "Déterminer l'ensemble des points tel que : " & "MA.MB = " & a
            EnoncerLigneNiveau2.Text = "Le segment AB = " & b & "cm"
            ' The two pictures are shown only for the dot-product type.
            PictureBox1.Visible = True
            PictureBox2.Visible = True
        End If

    End Sub

    Private Sub BtnReponseLN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReponseLN.Click

        'Type Une
        If k = 0 Then
            ReponseLigneNiveau1.Text = "Soit I le milieu du segment AB"
            ReponseLigneNiveau2.Text = "MI = " & Math.Round((Math.Sqrt((2 * a) - (b * b))) / 2, 2) & "cm"
            ' When 2a - b² is negative, Math.Sqrt returns NaN, which fails both the > 0 and = 0
            ' tests, so the Else branch reports the empty set; a=5, b=4 gives Sqrt(-6). For a=8,
            ' b=4 the value is exactly 0, giving the singleton I.
            If Math.Sqrt((2 * a) - (b * b)) / 2 > 0 Then
                ReponseLigneNiveau3.Text = "L'ensemble des points est un cercle de centre I et de rayon " & Math.Round((Math.Sqrt((2 * a) - (b * b))) / 2, 2) & "cm"
            ElseIf Math.Sqrt((2 * a) - (b * b)) / 2 = 0 Then
                ReponseLigneNiveau3.Text = "L'ensemble des points est le singleton I."
            Else
                ReponseLigneNiveau3.Text = "L'ensemble des points est l'ensemble vide."
            End If
        End If
        'Type deux
        If k = 1 Then

            ' Here MA·MB = MI² - AB²/4, so MI = Sqrt(4a + b²)/2.
            ReponseLigneNiveau1.Text = "Soit I le milieu du segment AB"
            ' For a=5, b=2: Sqrt(24)/2 ≈ 2.45. With the ranges drawn in BtnSuivantLN, 4a+b² is at
            ' least 21, so only the circle branch is reached.
            ReponseLigneNiveau2.Text = "MI = " & Math.Round(((Math.Sqrt((4 * a) + (b * b))) / 2), 2) & "cm"
            If Math.Round(((Math.Sqrt((4 * a) + (b * b))) / 2), 2) > 0 Then

                ReponseLigneNiveau3.Text = "L'ensemble des points est un cercle de centre I et de rayon " & Math.Round(((Math.Sqrt((4 * a) + (b * b))) / 2), 2) & "cm"
            ElseIf Math.Round(((Math.Sqrt((4 * a) + (b * b))) / 2), 2) = 0 Then
                ReponseLigneNiveau3.Text = "L'ensemble des points est le singleton I."
            Else
                ReponseLigneNiveau3.Text = "L'ensemble des points est l'ensemble vide."
            End If
        End If
    End Sub
#End Region


End Class
