' The form runs a timed quiz. On load it reads a pipe-separated question file into a hidden
' ListView, picks a random row, shows its first field as the question and keeps the second field,
' the expected answer, in the hidden Tampon control. The Next button clears the display, restarts
' the countdown and draws another random row. The answer button reveals the stored answer and
' judges the typed text against it. The timer counts Chrono down from 120 and locks input at zero,
' and the fields i and item1 carry the current row between these handlers.
Imports System.Media
Imports WMPLib

Public Class PFCultureGenerale
    ''' <summary>
    ''' Never assigned in the shown code, so the path built from it on load also starts at the root
    ''' of the current drive.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' chemin is still Nothing when this runs, so the path starts at "\SYVEBEX", the root of the
    ''' current drive.
    ''' </summary>
    Dim textfile1 As String = (chemin & "\SYVEBEX\Questionnaire\Primaire\CultureGenerale.txt")
    ''' <summary>
    ''' Index of the row currently asked; the answer button reads it back after the Next button or
    ''' load has set it.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim item1 As ListViewItem
    Dim N0 As String
    Dim N1 As String
    Dim N2 As String
    Dim N3 As String
    'effectue les taches lors du chargement de la page 
    Private Sub PFCultureGenerale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        Chrono.Text = "120"
        Reponse.Text = ""
        Solution.Text = ""
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        Solution.Enabled = True
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        Tampon.Visible = False
        ListView1.Visible = False
        TempsFini.Visible = False
        Reponse.Visible = True
        Me.Text = My.Application.Info.AssemblyName
        ' The path is passed explicitly, so the optional default and textfile1 only come into play
        ' when an empty path is given.
        Fill_TreeView1(chemin & "\SYVEBEX\Questionnaire\Primaire\CultureGenerale.txt", "|")
        Randomize()
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
        Else
            y = ListView1.Items.Count()
            ' Rnd returns a value in [0, 1), so i falls in 0 to y-1; for example y = 5 and Rnd =
            ' 0.93 give Int(4.65) = 4, the last row.
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items.Item(i).Text
            item1 = ListView1.Items.Item(i)
            ' Each file line needs at least one separator so the row has a second field, which
            ' holds the expected answer.
            Tampon.Text = item1.SubItems(1).Text
        End If
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------
    'cette fonction gere le chargement du fichier texte dans la listview
    Private Function Fill_TreeView1(Optional ByVal sPath As String = _
        "C:\SYVEBEX\Questionnaire\Primaire\Homonyme.txt", _
        Optional ByVal sSeperator As String = "|") As Boolean
        Dim arrayList As New ArrayList
        Dim success As Boolean = False
        Dim item As ListViewItem
        Dim arr As String()
        Try
            Dim line As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            sSeperator = "|"
            ' The reader opens before the Exists check, so a missing file raises inside the Try,
            ' the function returns False and the ListView stays empty; callers detect this through
            ' Count = 0.
            Dim sr As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                Do
                    line = sr.ReadLine
                    If Not line Is Nothing Then
                        ' Each field becomes a column of the row, and the first field becomes the
                        ' item text shown as the question.
                        arr = line.Split(sSeperator)
                        item = New ListViewItem(arr)
                        Me.ListView1.Items.Add(item)
                    End If
                Loop While Not line Is Nothing
                sr.Close()
            End If
            success = True
        Catch ex As Exception
        End Try
        Return success
    End Function
    'genere la nouvelle question au clique du bouton suivant 
    Private Sub BtnSuivants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Solution.Text = ""
        Reponse.Text = ""
        Reponse.Visible = True
        Enonce.Visible = True
        Chrono.Visible = True
        BtnSuivant.Visible = True
        BtnReponse.Visible = True

        Solution.Enabled = True
        ImageTrouver.Visible = False
        TexteTrouver.Visible = False
        ImageRater.Visible = False
        TexteRater.Visible = False
        TempsFini.Visible = False
        Timer1.Start()
        Chrono.Text = "120"

        Randomize()

        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")

        Else
            y = ListView1.Items.Count()
            ' Rows are drawn independently, so the same question can come up twice in a row.
            i = Int(y * Rnd() + 0)
            Enonce.Text = ListView1.Items.Item(i).Text
            item1 = ListView1.Items.Item(i)
            Tampon.Text = item1.SubItems(1).Text
        End If
    End Sub
    'affiche la réponse au clique du bouton et la compare à la solution saisie
    Private Sub BtnReponses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Reponse.Visible = True
        If ListView1.Items.Count = 0 Then
            MsgBox("Rubrique pas encore disponible")
            Exit Sub
        End If
        ' Re-reads the row last drawn, whose answer Tampon already holds.
        item1 = ListView1.Items.Item(i)
        Reponse.Text = Tampon.Text
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub
        ' Plain string equality, so case, spaces and accents must match exactly; "Paris" against
        ' "paris" counts as wrong. The two tests are exclusive, so exactly one result panel
        ' appears.
        If Solution.Text = Tampon.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            Solution.Enabled = False
        End If
        If Solution.Text <> Tampon.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            Solution.Enabled = False
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
        End If
    End Sub
    'gère l'affichage du chrono de 120 secondes 
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Works through implicit conversion: "120" is read as 120, reduced to 119 and written back
        ' as "119".
        Chrono.Text -= 1
        ' At zero the typed text is locked, and the answer button then only reveals the solution.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            TempsFini.Visible = True
            Solution.Enabled = False
        End If
    End Sub

End Class
