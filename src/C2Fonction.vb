' A timed quiz form that loads question rows and answer rows from two pipe-delimited text files
' into ListView1 and ListView2, then passes their fields to RemplacerImage. BtnOperation1 picks a
' random row index i and starts a countdown from 180. The other buttons reuse that same i, so row
' i of the question file has to match row i of the answer file. The later buttons show the third
' field of the chosen rows, so each row is expected to hold at least three fields.
Imports System.IO
Public Class C2Fonction
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x, y, z, dx, dy, dz As Double
    Dim k, k1, k2, k3, k4, k5, m, n, p, m1, n1, p1, arrangement As Double
    ''' <summary>
    ''' Index of the current row, shared by every click handler; it stays 0 until BtnOperation1 sets
    ''' it.
    ''' </summary>
    Dim i As Integer
    Dim chemin As String
    ''' <summary>
    ''' Field initializers run in declaration order, so these paths use whatever chemin holds at
    ''' construction; they serve only as fallbacks when a fill function is given an empty path.
    ''' </summary>
    Dim textfile1 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2FonctionQuestion.txt"
    Dim textfile2 As String = chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2FonctionReponse.txt"

    ''' <summary>
    ''' The file is read when the form is constructed, so it must exist then or construction throws.
    ''' </summary>
    Dim C2TrigoQuestion() As String = System.IO.File.ReadAllLines(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2FonctionQuestion.txt")
    Dim FonctionQuestion As ListViewItem
    Dim FonctionReponse As ListViewItem

    Private Sub C2Fonction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2FonctionQuestion.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\CYCLE2\C2FonctionReponse.txt", "|")
        ' Items.Item(0) throws if a list ended up empty, so each file needs at least one line for
        ' the form to load.
        FonctionQuestion = ListView1.Items.Item(i)
        FonctionReponse = ListView2.Items.Item(i)
    End Sub
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Declare variables
        Dim FileLines() As String
        Dim FileMain As New ArrayList
        Dim bRetval As Boolean = False
        Dim nodes As ListViewItem
        Try
            Dim sFile As StreamReader
            Dim sBuffer As String = ""
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' The reader is opened before the Exists check, so a missing file throws here, the
            ' Catch swallows it, and the function returns False with the list untouched.
            sFile = New StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    sBuffer = sFile.ReadLine()
                    If sBuffer Is Nothing = False Then
                        ' Each line becomes one row: "a|b|c" gives item text "a" as SubItems(0),
                        ' with "b" and "c" as SubItems(1) and SubItems(2).
                        FileLines = sBuffer.Split(sSeperator)
                        nodes = New ListViewItem(FileLines)
                        ListView1.Items.Add(nodes)
                    End If
                Loop While sBuffer Is Nothing = False

                sFile.Close()
            End If
            bRetval = True
        Catch ex As Exception
        End Try
        ' True means the read finished without an exception, even if the file had no lines.
        Return bRetval
    End Function
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        ' Declare variables
        Dim FileLines() As String
        Dim FileMain As New ArrayList
        Dim bRetval As Boolean = False
        Dim nodes As ListViewItem
        Try
            Dim sFile As StreamReader
            Dim sBuffer As String = ""
            ' Works like Fill_TreeView but fills ListView2 from the answer file; its rows are
            ' looked up by the same index i.
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            sFile = New StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sBuffer = sFile.ReadLine()
                    If sBuffer Is Nothing = False Then
                        FileLines = sBuffer.Split(sSeperator)
                        nodes = New ListViewItem(FileLines)
                        ListView2.Items.Add(nodes)
                    End If
                Loop While sBuffer Is Nothing = False

                sFile.Close()
            End If
            bRetval = True
        Catch ex As Exception
        End Try
        Return bRetval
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
        ' On determine le nombre de question
        i = ListView1.Items.Count
        ' Rnd returns a value in [0,1), so i ranges from 0 to Count-1; with 5 rows and Rnd 0.73,
        ' 5*0.73 = 3.65 and Int gives row 3.
        i = Int(i * Rnd())

        ' Int(1 * Rnd()) is always 0, so the k = 0 branch below always runs, here and in the other
        ' handlers.
        k = Int(1 * Rnd())
        If k = 0 Then
            ' On attribut les proprietes de Formulaire a l'objet créé aléatoirement 
            FonctionQuestion = ListView1.Items.Item(i)
            ' Affecte la valeur (image) du picture à partir des rubriques du .txt
            RemplacerImage(Question1, "" + FonctionQuestion.SubItems(0).Text + "")
            RemplacerImage(Question2, "" + FonctionQuestion.SubItems(1).Text + "")
        End If

    End Sub

    Private Sub BtnQuestionSuivante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionSuivante.Click
        Reponse1.Visible = False
        Reponse2.Visible = False
        If k = 0 Then
            ' On attribut les proprietes de Formulaire a l'objet créé aléatoirement 
            FonctionQuestion = ListView1.Items.Item(i)
            ' Affecte la valeur (image) du picture à partir des rubriques du .txt
            RemplacerImage(Question1, "" + FonctionQuestion.SubItems(2).Text + "")
        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        ' Stopping the countdown here freezes Chrono at the time left when the answer was
        ' revealed.
        Timer1.Stop()
        Reponse1.Visible = True
        Reponse2.Visible = True
        BtnReponse1.Enabled = True
        BtnSuiteReponse.Enabled = True
        If k = 0 Then
            ' On attribut les proprietes de Formulaire a l'objet créé aléatoirement 
            FonctionReponse = ListView2.Items.Item(i)
            ' Affecte la valeur (image) du picture à partir des rubriques du .txt
            RemplacerImage(Reponse1, "" + FonctionReponse.SubItems(0).Text + "")
            RemplacerImage(Reponse2, "" + FonctionReponse.SubItems(1).Text + "")
        End If

    End Sub
    Private Sub BtnSuiteReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuiteReponse.Click
        If k = 0 Then
            ' On attribut les proprietes de Formulaire a l'objet créé aléatoirement 
            FonctionReponse = ListView2.Items.Item(i)
            ' Affecte la valeur (image) du picture à partir des rubriques du .txt
            RemplacerImage(Reponse1, "" + FonctionReponse.SubItems(2).Text + "")
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Décompte du chrono
        Chrono.Text -= 1
        If CInt(Chrono.Text) <= 0 Then Timer1.Stop()
    End Sub
End Class
