' Runs a timed quiz form. When the form loads, two pipe-delimited text files, one of questions and
' one of answers, are read row by row into two list views, and each cell holds an image file path.
' Starting an operation picks one random row index, which every button handler then shares, shows
' that row's first two question images and starts a 180-second countdown. Later clicks show the
' third question image and then the matching answer row's images, so line n of the answer file
' must belong to line n of the question file.
Option Strict Off
Imports System
Imports System.IO
Imports System.Reflection
Imports System.AppDomain
Imports System.CodeDom.Compiler
Public Class C2Chimie
    Dim a As Double
    Dim b As Double
    Dim c As Double
    Dim d As Double
    Dim a1 As Double
    Dim b1 As Double
    Dim c1 As Double
    Dim d1 As Double
    Dim a2 As Double
    Dim b2 As Double
    Dim c2 As Double
    Dim d2 As Double
    Dim a3 As Double
    Dim b3 As Double
    Dim c3 As Double
    Dim d3 As Double
    Dim x As Double
    Dim y As Double
    Dim z As Double
    Dim dx As Double
    Dim dy As Double
    Dim dz As Double
    Dim k As Double
    Dim k1 As Double
    Dim k2 As Double
    Dim k3 As Double
    Dim k4 As Double
    Dim k5 As Double
    Dim m As Double
    Dim n As Double
    Dim p As Double
    Dim m1 As Double
    Dim n1 As Double
    Dim p1 As Double
    Dim arrangement As Double
    ''' <summary>
    ''' Index of the current row in both list views, chosen in BtnOperation1_Click and read by the
    ''' other handlers; until then it stays 0.
    ''' </summary>
    Dim i As Integer
    ''' <summary>
    ''' Never assigned here, so it is Nothing, and VB string concatenation treats Nothing as empty,
    ''' giving paths that start with "\SYVEBEX".
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Fallback path that Fill_TreeView uses only when it is given an empty path; textfile2 plays
    ''' the same role for Fill_TreeView2.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2ChimieQuestion.txt"
    Dim textfile2 As String = chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2ChimieReponse.txt"
    ''' <summary>
    ''' Field initializers run when the form is constructed, so this file is read before Load runs.
    ''' </summary>
    Dim C2TrigoQuestion As String() = System.IO.File.ReadAllLines(chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2ChimieQuestion.txt")
    Dim BaryQuestion As ListViewItem
    Dim BaryReponse As ListViewItem

    Private Sub C2Chimie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName

        If Not Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2ChimieQuestion.txt", "|") Then
            Me.Close()
            Return
        End If
        Me.Text = My.Application.Info.AssemblyName

        If Not Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\CYCLE2\C2ChimieReponse.txt", "|") Then
            Me.Close()
            Return
        End If

        ' With i still 0 this takes the first row of each view, so both files need at least one
        ' line or the indexing fails.
        BaryQuestion = ListView1.Items(i)
        BaryReponse = ListView2.Items(i)
    End Sub
    ''' <summary>
    ''' Returns False only when an exception was caught and shown; Load then closes the form.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sChars() As String
        Dim itmX As ListViewItem
        Dim objStream As IO.StreamReader
        Dim alThna As ArrayList = New ArrayList
        Dim bRetour As Boolean = False

        Try
            Dim sAll As String = ""
            ' Check Path is populated or not

            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' Any separator passed in is overridden, so every line is split on "|".
            sSeperator = "|"
            ' Open file and read contents line by line
            objStream = New StreamReader(sPath)

            ' Check Path exists
            If (IO.File.Exists(sPath) = True) Then

                ' Define the view of the ListView:
                ListView1.View = View.Details

                ' Add grid lines  and fullrowselect control the way ListViewItems appears and is selected:
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sAll = objStream.ReadLine()
                    If (sAll IsNot Nothing) Then
                        ' A line such as "q1.png|q2.png|q3.png" becomes three columns, which the
                        ' handlers read as SubItems(0), (1) and (2).
                        sChars = sAll.Split(sSeperator)
                        itmX = New ListViewItem(sChars)
                        ListView1.Items.Add(itmX)
                    End If
                Loop While (sAll IsNot Nothing)

                objStream.Close()
            End If
            bRetour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRetour
    End Function
    ''' <summary>
    ''' Same procedure as Fill_TreeView, applied to the answer file and ListView2.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sChars() As String
        Dim itmX As ListViewItem
        Dim objStream As IO.StreamReader
        Dim alThna As ArrayList = New ArrayList
        Dim bRetour As Boolean = False

        Try
            Dim sAll As String = ""
            ' Check Path is populated or not

            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            ' Open file and read contents line by line
            objStream = New StreamReader(sPath)

            ' Check Path exists
            If (IO.File.Exists(sPath) = True) Then

                ' Define the view of the ListView:
                ListView2.View = View.Details

                ' Add grid lines  and fullrowselect control the way ListViewItems appears and is selected:
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sAll = objStream.ReadLine()
                    If (sAll IsNot Nothing) Then
                        sChars = sAll.Split(sSeperator)
                        itmX = New ListViewItem(sChars)
                        ListView2.Items.Add(itmX)
                    End If
                Loop While (sAll IsNot Nothing)

                objStream.Close()
            End If
            bRetour = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return bRetour
    End Function

    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click
        Reponse1.Visible = False
        Reponse2.Visible = False

        BtnQuestionSuivante.Enabled = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = False
        Timer1.Start()
        Chrono.Text = "180"

        Randomize()
        i = ListView1.Items.Count
        ' Rnd is in [0,1), so i falls in 0 to Count-1; for example, with 10 rows and Rnd = 0.73,
        ' Int(7.3) gives 7.
        i = Int(i * (Rnd() + 0))
        ' Int(1 * Rnd()) is always 0 because Rnd is below 1, so every If k = 0 branch below runs.
        k = Int(1 * (Rnd() + 0))
        If k = 0 Then
            BaryQuestion = ListView1.Items(i)
            ' The cell text is used directly as an image file path.
            ChargerImage(Question1, "" & BaryQuestion.SubItems(0).Text & "")
            ChargerImage(Question2, "" & BaryQuestion.SubItems(1).Text & "")
        End If
    End Sub

    Private Sub BtnQuestionSuivante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionSuivante.Click
        Reponse1.Visible = False
        Reponse2.Visible = False
        If k = 0 Then
            ' Shows the third column of the row chosen earlier, reusing i and k without picking
            ' again.
            BaryQuestion = ListView1.Items(i)
            ChargerImage(Question1, "" & BaryQuestion.SubItems(2).Text & "")
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        Timer1.Stop()
        Reponse1.Visible = True
        Reponse2.Visible = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = True
        If k = 0 Then
            ' Uses the same index i in the answer view, which pairs answers with questions by line
            ' position.
            BaryReponse = ListView2.Items(i)
            ChargerImage(Reponse1, "" & BaryReponse.SubItems(0).Text & "")
            ChargerImage(Reponse2, "" & BaryReponse.SubItems(1).Text & "")
        End If
    End Sub

    Private Sub BtnSuiteReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuiteReponse.Click
        If k = 0 Then
            BaryReponse = ListView2.Items(i)
            ' Replaces the first answer image with the answer row's third column.
            ChargerImage(Reponse1, "" & BaryReponse.SubItems(2).Text & "")
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' With Option Strict Off, the text is converted to a number and back, so "180" becomes
        ' "179". The timer stops when the count reaches 0.
        Chrono.Text -= 1
        ' Val reads the counter text as a number, and the <= test also stops the timer if the
        ' count has gone past zero.
        If Val(Chrono.Text) <= 0 Then Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Loads a file into a PictureBox and disposes the image it held before.
    ''' </summary>
    Private Sub ChargerImage(ByVal boite As PictureBox, ByVal fichier As String)
        Dim ancienne As System.Drawing.Image = boite.Image
        Using img As System.Drawing.Image = System.Drawing.Image.FromFile(fichier)
            ' Copying into a new Bitmap lets the Using block dispose the image from FromFile,
            ' which releases the file lock that FromFile holds.
            boite.Image = New System.Drawing.Bitmap(img)
        End Using
        ' The old image is disposed only after the box holds the new one, so the box never points
        ' at a disposed image.
        If ancienne IsNot Nothing Then ancienne.Dispose()
    End Sub
End Class
