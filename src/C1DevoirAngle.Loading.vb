' Sets up one angle exercise when the form loads. Pipe-delimited text files under chemin are read
' into ListView1 to ListView5, and a sixth file goes to ListView6 through Fill_TreeView6; fixed
' rows of those lists then supply the subject, the lesson, the timer text and the figure image.
' Four random draws choose one of three exercise types (right triangle, general triangle, or
' adjacent angles at vertex A) and which angle is hidden. The question goes to OperationFait and
' the expected answer to Tampon1Ok. The loaders append rows without clearing, so calling one again
' would duplicate its rows.
Imports System.IO
Imports AxAcroPDFLib
Partial Public Class C1DevoirAngle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' AnglesA, AnglesB and AnglesC label the right-triangle figure, while the "2" boxes label the
    ''' general-triangle figure; Load shows only one of the two sets.
    ''' </summary>
    Friend WithEvents AnglesB As System.Windows.Forms.TextBox
    Friend WithEvents AnglesA As System.Windows.Forms.TextBox
    Friend WithEvents AnglesB2 As System.Windows.Forms.TextBox
    Friend WithEvents AnglesA2 As System.Windows.Forms.TextBox
    Friend WithEvents AnglesC2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Indice1 to Indice4 display the four random draws A, B, C and D that select the exercise.
    ''' </summary>
    Friend WithEvents Indice1 As System.Windows.Forms.TextBox
    Friend WithEvents Indice2 As System.Windows.Forms.TextBox
    Friend WithEvents Indice3 As System.Windows.Forms.TextBox
    Friend WithEvents Indice4 As System.Windows.Forms.TextBox

    Private Sub C1DevoirAngle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' The loaders report failure by returning False rather than throwing, so Load carries on;
        ' the fixed-row reads further down then fail if their list stayed empty.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\C1QuestionAngle.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\ImageDevoirC1.txt", "|")

        NiveauFait.Items.Add("Les angles")
        ' The level list holds only this one entry, and it is selected straight away.
        NiveauFait.Text = NiveauFait.Items.Item(0)

        ' This initial hidden state is mostly overwritten by the block at the end of Load, which
        ' sets the state used for answering.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False

        ' The current date and time are converted implicitly to text here.
        DateDuJour.Text = System.DateTime.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' This needs at least one line in MatiereC1.txt; the next line needs at least ten lines in
        ' LeconC1.txt, because index 9 is the tenth row.
        MatiereFait.Text = ListView2.Items.Item(0).SubItems(0).Text
        LessonFait.Text = ListView3.Items.Item(9).SubItems(0).Text

        Timer1.Start()
        ' The timer text is the third pipe field of the first line of OptionResultat.txt.
        Chrono.Text = (ListView4.Items.Item(0).SubItems(2).Text)

        Dim AnglesChoix As Integer
        Dim A As Integer
        Dim B As Integer
        Dim C As Integer
        Dim D As Integer

        ' Rnd returns a value in [0,1), so Int(n * Rnd) gives 0 to n-1: A is 0–2, B is 0–1, C is
        ' 0–2 and D is 0–4. Only B matters when A is 0, only C when A is 1, and only D when A is
        ' 2.
        Randomize()
        A = Int(3 * (Rnd() + 0))
        B = Int(2 * (Rnd() + 0))
        C = Int(3 * (Rnd() + 0))
        D = Int(5 * (Rnd() + 0))

        Indice1.Text = A
        Indice2.Text = B
        Indice3.Text = C
        Indice4.Text = D

        ' Right triangle: angle A is fixed at 90, so the two other angles always add up to 90.
        If A = 0 Then
            AnglesA.Visible = True
            AnglesA2.Visible = False
            AnglesB.Visible = True
            AnglesB2.Visible = False
            AnglesC.Visible = True
            AnglesC2.Visible = False
            If A = 0 And B = 0 Then
                Figure.Image = Image.FromFile("" & ListView6.Items.Item(0).SubItems(0).Text & "")
                angleA = 90
                ' angleB ranges from 10 to 79, so angleC ranges from 11 to 80; for example, Rnd =
                ' 0.5 gives angleB = 45 and angleC = 45.
                angleB = Int(70 * (Rnd() + 0)) + 10
                angleC = 90 - angleB
                AnglesB.Text = angleB & "°"
                ' The empty box marks the angle the pupil must find.
                AnglesC.Text = ""
                AnglesChoix = ListView5.Items.Count
                AnglesChoix = Int(AnglesChoix * (Rnd() + 0))
                OperationFait.Text = "Calcule la mesure de l'angle C."
                ' The expected answer is stored as text that includes the degree sign.
                Tampon1Ok.Text = angleC & "°"
            End If
            If A = 0 And B = 1 Then
                Figure.Image = Image.FromFile("" & ListView6.Items.Item(0).SubItems(0).Text & "")
                angleA = 90
                ' This mirrors the previous case with the roles swapped: C is given and B is
                ' hidden.
                angleC = Int(70 * (Rnd() + 0)) + 10
                angleB = 90 - angleC
                AnglesC.Text = angleC & "°"
                AnglesB.Text = ""
                AnglesChoix = ListView5.Items.Count
                AnglesChoix = Int(AnglesChoix * (Rnd() + 0))
                OperationFait.Text = "Calcule la mesure de l'angle B."
                Tampon1Ok.Text = angleB & "°"
            End If
        End If

        ' General triangle: A and B are each drawn from 10 to 59, so C = 180 - (A + B) falls
        ' between 62 and 160. For example, A = 35 and B = 50 give C = 95.
        If A = 1 Then
            AnglesA.Visible = False
            AnglesA2.Visible = True
            AnglesB.Visible = False
            AnglesB2.Visible = True
            AnglesC.Visible = False
            AnglesC2.Visible = True
            ' The second row of ListView6 holds the image path for this figure.
            Figure.Image = Image.FromFile("" & ListView6.Items(1).SubItems(0).Text & "")
            If A = 1 And C = 0 Then
                angleA = Int(50 * (Rnd() + 0)) + 10
                angleB = Int(50 * (Rnd() + 0)) + 10
                angleC = 180 - (angleA + angleB)
                AnglesA2.Text = angleA & "°"
                AnglesB2.Text = angleB & "°"
                AnglesC2.Text = ""
                AnglesChoix = ListView5.Items.Count
                AnglesChoix = Int(AnglesChoix * (Rnd() + 0))
                OperationFait.Text = "Calcule la mesure de l'angle C."
                Tampon1Ok.Text = angleC & "°"
            End If
            ' This uses the same triangle draw, but B is hidden and C is shown.
            If A = 1 And C = 1 Then
                angleA = Int(50 * (Rnd() + 0)) + 10
                angleB = Int(50 * (Rnd() + 0)) + 10
                angleC = 180 - (angleA + angleB)
                AnglesA2.Text = angleA & "°"
                AnglesB2.Text = ""
                AnglesC2.Text = angleC & "°"
                AnglesChoix = ListView5.Items.Count
                AnglesChoix = Int(AnglesChoix * (Rnd() + 0))
                OperationFait.Text = "Calcule la mesure de l'angle B."
                Tampon1Ok.Text = angleB & "°"
            End If
            ' In this case A is the hidden angle.
            If A = 1 And C = 2 Then
                angleA = Int(50 * (Rnd() + 0)) + 10
                angleB = Int(50 * (Rnd() + 0)) + 10
                angleC = 180 - (angleA + angleB)
                AnglesA2.Text = ""
                AnglesB2.Text = angleB & "°"
                AnglesC2.Text = angleC & "°"
                AnglesChoix = ListView5.Items.Count
                AnglesChoix = Int(AnglesChoix * (Rnd() + 0))
                OperationFait.Text = "Calcule la mesure de l'angle A."
                Tampon1Ok.Text = angleA & "°"
            End If
        End If

        ' Adjacent angles sharing vertex A: all per-angle boxes are hidden, and every given value
        ' appears in the question text instead.
        If A = 2 Then
            Figure.Image = Image.FromFile("" & ListView6.Items(2).SubItems(0).Text & "")
            AnglesA.Visible = False
            AnglesA2.Visible = False
            AnglesB.Visible = False
            AnglesB2.Visible = False
            AnglesC.Visible = False
            AnglesC2.Visible = False
            ' This reseeds from the system timer before the angle draws.
            Randomize()
            ' AngleB1 (10–59) is the unknown part in cases D = 0, 2 and 4, so in those cases the
            ' answer always equals AngleB1.
            Dim AngleB1 As Double = Int(50 * (Rnd() + 0)) + 10

            If A = 2 And D = 0 Then
                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleBAE = angleBAC + AngleB1
                ' This reduces to AngleB1. For example, BAC = 20 and AngleB1 = 30 give BAE = 50,
                ' and the answer is 30.
                angleCAE = angleBAE - angleBAC
                AnglesChoix = ListView5.Items.Count
                AnglesChoix = Int(AnglesChoix * (Rnd() + 0))
                OperationFait.Text = "Mes(BAE) = " & angleBAE & "° ; Mes(BAC) = " & angleBAC & "°.  Calcule Mes(CAE)."
                Tampon1Ok.Text = angleCAE & "°"
            End If
            If A = 2 And D = 1 Then
                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleCAE = Int(50 * (Rnd() + 0)) + 10
                ' Both parts range from 10 to 59, so the asked sum BAE ranges from 20 to 118.
                angleBAE = angleBAC + angleCAE
                AnglesChoix = ListView5.Items.Count
                AnglesChoix = Int(AnglesChoix * (Rnd() + 0))
                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAE) = " & angleCAE & "°.  Calcule Mes(BAE)."
                Tampon1Ok.Text = angleBAE & "°"
            End If
            If A = 2 And D = 2 Then
                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleDAE = Int(50 * (Rnd() + 0)) + 10
                angleBAE = angleBAC + angleDAE + AngleB1
                ' CAD is the middle part left after removing BAC and DAE from BAE, which is
                ' exactly AngleB1.
                angleCAD = angleBAE - (angleBAC + angleDAE)
                AnglesChoix = ListView5.Items.Count
                AnglesChoix = Int(AnglesChoix * (Rnd() + 0))
                OperationFait.Text = "Mes(BAE) = " & angleBAE & "° ; Mes(DAE) = " & angleDAE & "° ; Mes(BAC) = " & angleBAC & "°.  Calcule Mes(CAD)."
                Tampon1Ok.Text = angleCAD & "°"
            End If
            If A = 2 And D = 3 Then
                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleCAD = Int(50 * (Rnd() + 0)) + 10
                angleDAE = Int(50 * (Rnd() + 0)) + 10
                ' Three parts of 10–59 each put BAE between 30 and 177.
                angleBAE = angleBAC + angleCAD + angleDAE
                AnglesChoix = ListView5.Items.Count
                AnglesChoix = Int(AnglesChoix * (Rnd() + 0))
                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAD) = " & angleCAD & "° ; Mes(DAE) = " & angleDAE & "°.  Calcule Mes(BAE)."
                Tampon1Ok.Text = angleBAE & "°"
            End If
            If A = 2 And D = 4 Then
                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleCAD = Int(50 * (Rnd() + 0)) + 10
                angleBAE = angleBAC + angleCAD + AngleB1
                ' DAE is whatever remains of BAE after BAC and CAD, which equals AngleB1.
                angleDAE = angleBAE - (angleBAC + angleCAD)
                AnglesChoix = ListView5.Items.Count
                AnglesChoix = Int(AnglesChoix * (Rnd() + 0))
                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAD) = " & angleCAD & "° ; Mes(BAE) = " & angleBAE & "°.  Calcule Mes(DAE)."
                Tampon1Ok.Text = angleDAE & "°"
            End If

        End If

        ' This is the final state for answering: the answer box is enabled, both buttons are
        ' disabled, the timer is shown, the level is locked, and previous answers are cleared.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False
        Reste.Visible = False
        ReponseOk.Text = ""
        Reponse.Text = ""
    End Sub
    ''' <summary>
    ''' Loads a text file into ListView1, one row per line; the first pipe field becomes the item
    ''' text and the remaining fields become subitems. It returns True once every line is read, and
    ''' any exception leaves it returning False with no message.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arResult() As String
        Dim ar As New ArrayList
        Dim curLine As String
        Dim objItm As ListViewItem
        Dim objReader As IO.StreamReader

        Dim bRetVal As Boolean = False
        Try

            curLine = ""
            ' An empty or Nothing path (Len gives 0 for both) falls back to textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten, so splitting always uses "|" whatever the
            ' caller passes.
            sSeperator = "|"

            ' A missing file makes this constructor throw before the Exists test, so the Catch
            ' path is taken and False is returned.
            objReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at end of file, which ends the loop; an empty line
                ' still adds a row with one empty field.
                Do
                    curLine = objReader.ReadLine
                    If (Not (curLine) Is Nothing) Then
                        arResult = curLine.Split(sSeperator)
                        objItm = New ListViewItem(arResult)
                        ' Rows are appended to whatever ListView1 already contains.
                        ListView1.Items.Add(objItm)
                    End If
                Loop Until curLine Is Nothing
                objReader.Close()
            End If
            ' This is reached only when opening and reading raised no exception.
            bRetVal = True

        Catch ex As Exception
        End Try
        ' False here means the file could not be opened or read, and the caller is not told why.
        Return bRetVal
    End Function
    ''' <summary>
    ''' Same loading as Fill_TreeView, into ListView2, falling back to textfile2, except that any
    ''' exception is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arResult() As String
        Dim ar As New ArrayList
        Dim curLine As String
        Dim objItm As ListViewItem
        Dim objReader As IO.StreamReader

        Dim bRetVal As Boolean = False
        Try

            curLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If
            sSeperator = "|"

            ' A missing file throws here; the message box shows the exception text and the
            ' function returns False.
            objReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    curLine = objReader.ReadLine
                    If (Not (curLine) Is Nothing) Then
                        arResult = curLine.Split(sSeperator)
                        objItm = New ListViewItem(arResult)
                        ' Load reads the first row of this list as the subject name.
                        ListView2.Items.Add(objItm)
                    End If
                Loop Until curLine Is Nothing
                objReader.Close()
            End If
            bRetVal = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Same loading as Fill_TreeView, into ListView3, falling back to textfile3, except that any
    ''' exception is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arResult() As String
        Dim ar As New ArrayList
        Dim curLine As String
        Dim objItm As ListViewItem
        Dim objReader As IO.StreamReader

        Dim bRetVal As Boolean = False
        Try

            curLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"

            objReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    curLine = objReader.ReadLine
                    If (Not (curLine) Is Nothing) Then
                        arResult = curLine.Split(sSeperator)
                        objItm = New ListViewItem(arResult)
                        ' Load reads the tenth row of this list as the lesson name, so the file
                        ' needs at least ten lines.
                        ListView3.Items.Add(objItm)
                    End If
                Loop Until curLine Is Nothing
                objReader.Close()
            End If
            bRetVal = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Same loading as Fill_TreeView, into ListView4, falling back to textfile4, except that any
    ''' exception is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arResult() As String
        Dim ar As New ArrayList
        Dim curLine As String
        Dim objItm As ListViewItem
        Dim objReader As IO.StreamReader

        Dim bRetVal As Boolean = False
        Try

            curLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"

            objReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    curLine = objReader.ReadLine
                    If (Not (curLine) Is Nothing) Then
                        arResult = curLine.Split(sSeperator)
                        objItm = New ListViewItem(arResult)
                        ' The third field of this list's first row becomes the timer text in Load.
                        ListView4.Items.Add(objItm)
                    End If
                Loop Until curLine Is Nothing
                objReader.Close()
            End If
            bRetVal = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Same loading as Fill_TreeView, into ListView5, falling back to textfile5, except that any
    ''' exception is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arResult() As String
        Dim ar As New ArrayList
        Dim curLine As String
        Dim objItm As ListViewItem
        Dim objReader As IO.StreamReader

        Dim bRetVal As Boolean = False
        Try

            curLine = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"

            objReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    curLine = objReader.ReadLine
                    If (Not (curLine) Is Nothing) Then
                        arResult = curLine.Split(sSeperator)
                        objItm = New ListViewItem(arResult)
                        ' Load draws AnglesChoix in the range 0 to one less than this list's row
                        ' count.
                        ListView5.Items.Add(objItm)
                    End If
                Loop Until curLine Is Nothing
                objReader.Close()
            End If
            bRetVal = True

        Catch ex As Exception
            ' The exception text is shown, and the function still returns False.
            MessageBox.Show(ex.Message)
        End Try
        Return bRetVal
    End Function
End Class
